' Manages the line items of the lot-wise sales grid and rolls them up into the footer totals.
' selecteditems adds a picked product or raises its quantity. Every cell write raises
' DataGridView1.CellValueChanged, which refreshes the row's batch list, caps QTY at stock and
' calls recalculateqty. recalculateqty prices the row, using quantity tiers when QTY changed, then
' sums all rows into the text boxes. Those text box writes raise TextChanged handlers that derive
' the VAT and service-charge amounts and rerun salescalculatetotal. The code reads and writes the
' form's currentRowNumber, SqlText and calculatedamount fields.
Imports ClassLibraryMicrosoftVisualStudio
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class SalesLotWise
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Merges a picked product into the grid: a row with the same ITEM_CODE gets its quantity
    ''' raised, otherwise a new row is filled from the arguments. The six quantity/price pairs are
    ''' kept on the row for recalculateqty's tier pricing, and currentRowNumber is left on the
    ''' touched row.
    ''' </summary>
    Private Sub selecteditems(ByVal itemcode As String, ByVal itemname As String, ByVal itemAmount As Double, ByVal amountsaved As Double,
                              ByVal OfferFrom As String, ByVal OfferTo As String, ByVal OfferDetails As String, ByVal redlevel As Double, ByVal productunitcost As Double, ByVal ProductStock As Double,
                              ByVal ProductQuantity1 As Double, ByVal ProductPrice1 As Double,
                              ByVal ProductQuantity2 As Double, ByVal ProductPrice2 As Double,
                              ByVal ProductQuantity3 As Double, ByVal ProductPrice3 As Double,
                              ByVal ProductQuantity4 As Double, ByVal ProductPrice4 As Double,
                              ByVal ProductQuantity5 As Double, ByVal ProductPrice5 As Double,
                              ByVal ProductQuantity6 As Double, ByVal ProductPrice6 As Double, ByVal ProductVatp As Double)

        With Me.DataGridView1

            Dim i As Integer


            ' Only the first row whose ITEM_CODE matches is updated.
            For i = 0 To DataGridView1.Rows.Count - 1

                If .Item("ITEM_CODE", i).Value = itemcode Then

                    ' A positive pre-quantity is added, and anything else adds 1; for example, QTY
                    ' 2 with the box holding "3" becomes 5.
                    If Val(TextBoxPreQuantity.Text) > 0 Then
                        .Item("QTY", i).Value = Val(.Item("QTY", i).Value) + Val(TextBoxPreQuantity.Text)

                    Else

                        .Item("QTY", i).Value = Val(.Item("QTY", i).Value) + 1
                    End If
                    ' The QTY write above already raised CellValueChanged, which tier-priced the
                    ' row; this flat QTY × AMOUNT total replaces it, and its own change event
                    ' carries the Total column, so tiers are not reapplied there.
                    .Item("Total", i).Value = Val(.Item("QTY", i).Value) * .Item("AMOUNT", i).Value

                    .Item("VAT", i).Value = Val(.Item("Total", i).Value) * ProductVatp * 0.01
                    ' Passing the QTY column index reruns the tier pass, so the row ends
                    ' tier-priced rather than flat, and the footer totals refresh.
                    recalculateqty(i, .Columns("QTY").Index)
                    currentRowNumber = i
                    Exit Sub
                End If
            Next

            ' After the loop, i is one past the last scanned row, and the added row is addressed
            ' through it.
            .Rows.Add()
            .Item("ITEM_CODE", i).Value = itemcode
            .Item("VATP", i).Value = ProductVatp
            ' A non-blank OfferDetails marks the displayed name with " (Offer)".
            If Trim(OfferDetails) <> "" Then
                .Item("ITEM_NAME", i).Value = itemname & " (Offer)"
            Else
                .Item("ITEM_NAME", i).Value = itemname
            End If

            .Item("AMOUNT", i).Value = itemAmount
            ' Interim value: each write to the new row raises CellValueChanged, and while QTY is
            ' still empty recalculateqty prices the row at quantity 0, setting Total and VAT to 0
            ' until the final QTY write below.
            .Item("Total", i).Value = itemAmount
            .Item("VAT", i).Value = itemAmount * ProductVatp * 0.01
            .Item("SAVED_AMOUNT", i).Value = amountsaved

            .Item("OfferFromP", i).Value = OfferFrom
            .Item("OfferToP", i).Value = OfferTo
            .Item("OfferDetailsP", i).Value = OfferDetails
            .Item("PRODICTREDLEVEL", i).Value = redlevel
            .Item("ItemUnitCost", i).Value = productunitcost
            .Item("ReceiveDate", i).Value = Now

            ' Earliest ExpireDate among the product's remaining stock, with apostrophes doubled so
            ' the code cannot close the SQL literal; an empty result falls back to the current
            ' time.
            Dim expiryValue As String = GetSingleData("STOCK_IN_PRODUCT_RECEIVE_REMAIN", "ItemExpireDate", "select top 1 min(ExpireDate) as ItemExpireDate from STOCK_IN_PRODUCT_RECEIVE_REMAIN where Product_Code='" & Replace(itemcode, "'", "''") & "'").Trim

            If expiryValue = "" Then
                .Item("ExpireDate", i).Value = Now
            Else
                .Item("ExpireDate", i).Value = CDate(expiryValue)
            End If

            ' Initial batch, with '1' used where BATCH is null; the QTY write below makes the
            ' handler replace it with the batch list for that quantity.
            .Item("BATCH", i).Value = GetSingleData("STOCK_IN_PRODUCT_RECEIVE_REMAIN", "BATCH", "select top 1 coalesce(BATCH,'1') as BATCH from STOCK_IN_PRODUCT_RECEIVE_REMAIN where Product_Code='" & Replace(itemcode, "'", "''") & "'").Trim

            ' Each pair means ProductQuantityN units sell together for ProductPriceN, as applied
            ' by recalculateqty.
            .Item("ProductQuantity1", i).Value = ProductQuantity1
            .Item("ProductPrice1", i).Value = ProductPrice1
            .Item("ProductQuantity2", i).Value = ProductQuantity2
            .Item("ProductPrice2", i).Value = ProductPrice2
            .Item("ProductQuantity3", i).Value = ProductQuantity3
            .Item("ProductPrice3", i).Value = ProductPrice3
            .Item("ProductQuantity4", i).Value = ProductQuantity4
            .Item("ProductPrice4", i).Value = ProductPrice4
            .Item("ProductQuantity5", i).Value = ProductQuantity5
            .Item("ProductPrice5", i).Value = ProductPrice5
            .Item("ProductQuantity6", i).Value = ProductQuantity6
            .Item("ProductPrice6", i).Value = ProductPrice6
            ' Written before QTY so the stock cap in the handler already applies to the first
            ' quantity.
            .Item("DG1_Stock", i).Value = ProductStock

            ' QTY is written last so its change event finds code, stock, VATP and tiers in place;
            ' an empty box or "0" gives 1, and "4" gives 4.
            .Item("QTY", i).Value = IIf(Val(TextBoxPreQuantity.Text) = 0, 1, Val(TextBoxPreQuantity.Text))
            currentRowNumber = i
        End With

    End Sub


    ''' <summary>
    ''' Runs for user edits and for this code's own cell writes: it refreshes the batch list (QTY
    ''' column only), caps QTY at stock, then recalculates with the changed column.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged

        Try
            ' Row index -1 is the column header, which has no cell to process.
            If e.RowIndex = -1 Then
                Exit Sub
            End If

            If DataGridView1.Columns("QTY").Index = e.ColumnIndex Then
                ' Lists the distinct batches in the product's first N remaining-stock rows, with N
                ' being QTY rounded up, sorted and comma-joined; STUFF drops the leading comma.
                ' For example, QTY 2.5 reads 3 rows, and batches B2,B1,B1 give "B1,B2".
                SqlText = "SELECT STUFF((SELECT ',' + s.BATCH FROM (select distinct BATCH from (select top " & Math.Ceiling(Val(DataGridView1.Item("QTY", e.RowIndex).Value)) & " BATCH from STOCK_IN_PRODUCT_RECEIVE_REMAIN Where Product_Code='" & Replace(Convert.ToString(DataGridView1.Item("ITEM_CODE", e.RowIndex).Value), "'", "''") & "') t) s ORDER BY s.BATCH FOR XML PATH('')),1,1,'') AS BATCH_CSV"
                SetCellValue(DataGridView1.Item("BATCH", e.RowIndex), GetSingleData("STOCK_IN_PRODUCT_RECEIVE_REMAIN", "BATCH_CSV", SqlText).Trim)

            End If

            ' When InventoryStockZeroSale is False, QTY is clamped to a numeric stock; for
            ' example, QTY 7 with stock 5 becomes 5, and that write re-enters this handler for the
            ' QTY column. An empty stock skips the cap.
            If InventoryStockZeroSale = False And IsNumeric(DataGridView1.Item("DG1_Stock", e.RowIndex).Value) Then

                If Val(DataGridView1.Item("QTY", e.RowIndex).Value) > Val(DataGridView1.Item("DG1_Stock", e.RowIndex).Value) Then
                    SetCellValue(DataGridView1.Item("QTY", e.RowIndex), Val(DataGridView1.Item("DG1_Stock", e.RowIndex).Value))
                End If
            End If
            ' The column index decides whether recalculateqty applies tier pricing, which it does
            ' only for QTY changes.
            recalculateqty(e.RowIndex, e.ColumnIndex)


        Catch ex As Exception
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.mazedatech)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the cell only when the value differs: .NET raises CellValueChanged only on a real
    ''' change, Mono on every write, which would make the handler and recalculateqty call each other
    ''' without end.
    ''' </summary>
    Private Sub SetCellValue(ByVal cell As DataGridViewCell, ByVal value As Object)
        If Not Equals(cell.Value, value) Then cell.Value = value
    End Sub

    ''' <summary>
    ''' With rindex -1 this only re-sums the grid; otherwise it first reprices row rindex, applying
    ''' bundle tiers only when colindex is the QTY column.
    ''' </summary>
    Private Sub recalculateqty(ByVal rindex As Integer, colindex As Integer)

        Dim TotalQty As Double = 0
        Dim TotalAmount As Double = 0
        Dim QuantityFrom As Double = 0
        Dim sellingPrice As Double = 0
        Dim TotalVAT As Double = 0

        With DataGridView1
            Try

                ' An empty grid resets the footer boxes and returns, leaving the VAT percent as it
                ' was.
                If .Rows.Count < 1 Then

                    TextBoxTotalQuantity.Text = TotalQty
                    TextBoxTotalAmount.Text = TotalAmount.ToString("N2")
                    TextBoxTotalDue.Text = 0
                    TextBoxChange.Text = 0

                    TextBoxTotalVAT.Text = ""

                    Exit Sub
                End If

                If rindex <> -1 Then

                    QuantityFrom = Val(.Item("QTY", rindex).Value)
                    sellingPrice = Val(.Item("AMOUNT", rindex).Value)

                    ' For a positive quantity, the three checks below set a flat QTY × AMOUNT
                    ' total when the quantity is below all six tier sizes, when no tier is set, or
                    ' when it is below a set tier 1.
                    If QuantityFrom > 0 Then
                        ' n1
                        If Val(.Item("ProductQuantity1", rindex).Value) > QuantityFrom _
                        And Val(.Item("ProductQuantity2", rindex).Value) > QuantityFrom _
                        And Val(.Item("ProductQuantity3", rindex).Value) > QuantityFrom _
                        And Val(.Item("ProductQuantity4", rindex).Value) > QuantityFrom _
                        And Val(.Item("ProductQuantity5", rindex).Value) > QuantityFrom _
                        And Val(.Item("ProductQuantity6", rindex).Value) > QuantityFrom Then
                            SetCellValue(.Item("Total", rindex), QuantityFrom * sellingPrice)
                        End If
                        ' n1 End


                        'n2
                        If Val(.Item("ProductQuantity1", rindex).Value) = 0 _
And Val(.Item("ProductQuantity2", rindex).Value) = 0 _
And Val(.Item("ProductQuantity3", rindex).Value) = 0 _
And Val(.Item("ProductQuantity4", rindex).Value) = 0 _
And Val(.Item("ProductQuantity5", rindex).Value) = 0 _
And Val(.Item("ProductQuantity6", rindex).Value) = 0 Then
                            SetCellValue(.Item("Total", rindex), QuantityFrom * sellingPrice)
                        End If
                        'n2 end

                        'n3
                        If Val(.Item("ProductQuantity1", rindex).Value) > 0 And Val(.Item("ProductQuantity1", rindex).Value) > QuantityFrom Then
                            SetCellValue(.Item("Total", rindex), QuantityFrom * sellingPrice)
                        End If
                        'n3 end


                        If colindex = .Columns("QTY").Index Then

                            ' Tiers are tried from 6 down to 1, each taking whole bundles at its
                            ' bundle price. For example, tier 2 = 6 units for 45, tier 1 = 3 for
                            ' 25, unit price 10 and QTY 8 give one bundle (45), leaving 2 units.
                            If Val(.Item("ProductQuantity6", rindex).Value) > 0 And QuantityFrom >= Val(.Item("ProductQuantity6", rindex).Value) Then
                                TotalAmount += .Item("ProductPrice6", rindex).Value * Math.Floor(QuantityFrom / .Item("ProductQuantity6", rindex).Value)
                                QuantityFrom -= Math.Floor(QuantityFrom / .Item("ProductQuantity6", rindex).Value) * .Item("ProductQuantity6", rindex).Value
                            End If

                            If Val(.Item("ProductQuantity5", rindex).Value) > 0 And QuantityFrom >= Val(.Item("ProductQuantity5", rindex).Value) Then
                                TotalAmount += .Item("ProductPrice5", rindex).Value * Math.Floor(QuantityFrom / .Item("ProductQuantity5", rindex).Value)
                                QuantityFrom -= Math.Floor(QuantityFrom / .Item("ProductQuantity5", rindex).Value) * .Item("ProductQuantity5", rindex).Value
                            End If

                            If Val(.Item("ProductQuantity4", rindex).Value) > 0 And QuantityFrom >= Val(.Item("ProductQuantity4", rindex).Value) Then
                                TotalAmount += .Item("ProductPrice4", rindex).Value * Math.Floor(QuantityFrom / .Item("ProductQuantity4", rindex).Value)
                                QuantityFrom -= Math.Floor(QuantityFrom / .Item("ProductQuantity4", rindex).Value) * .Item("ProductQuantity4", rindex).Value
                            End If

                            If Val(.Item("ProductQuantity3", rindex).Value) > 0 And QuantityFrom >= Val(.Item("ProductQuantity3", rindex).Value) Then
                                TotalAmount += .Item("ProductPrice3", rindex).Value * Math.Floor(QuantityFrom / .Item("ProductQuantity3", rindex).Value)
                                QuantityFrom -= Math.Floor(QuantityFrom / .Item("ProductQuantity3", rindex).Value) * .Item("ProductQuantity3", rindex).Value
                            End If

                            If Val(.Item("ProductQuantity2", rindex).Value) > 0 And QuantityFrom >= Val(.Item("ProductQuantity2", rindex).Value) Then
                                TotalAmount += .Item("ProductPrice2", rindex).Value * Math.Floor(QuantityFrom / .Item("ProductQuantity2", rindex).Value)
                                QuantityFrom -= Math.Floor(QuantityFrom / .Item("ProductQuantity2", rindex).Value) * .Item("ProductQuantity2", rindex).Value
                            End If

                            If Val(.Item("ProductQuantity1", rindex).Value) > 0 And QuantityFrom >= Val(.Item("ProductQuantity1", rindex).Value) Then
                                TotalAmount += .Item("ProductPrice1", rindex).Value * Math.Floor(QuantityFrom / .Item("ProductQuantity1", rindex).Value)
                                QuantityFrom -= Math.Floor(QuantityFrom / .Item("ProductQuantity1", rindex).Value) * .Item("ProductQuantity1", rindex).Value
                            End If

                            ' Units left over after the tiers are charged at AMOUNT each; in the
                            ' example, 2 × 10 makes Total 65.
                            If QuantityFrom > 0 Then
                                TotalAmount += (QuantityFrom * sellingPrice)
                                QuantityFrom = 0
                            End If
                            SetCellValue(.Item("Total", rindex), TotalAmount)
                            ' Reset because TotalAmount is reused below as the grid-wide sum.
                            TotalAmount = 0

                        End If

                    Else

                        ' A zero or negative quantity gives a zero row total.
                        SetCellValue(.Item("Total", rindex), 0)

                    End If


                    ' The row VAT follows whatever Total now holds; for example, Total 65 at VATP
                    ' 5 gives 3.25.
                    SetCellValue(.Item("VAT", rindex), .Item("Total", rindex).Value * .Item("VATP", rindex).Value * 0.01)
                End If


                For i As Integer = 0 To .Rows.Count - 1

                    ' A non-numeric QTY counts as 0, while Total and VAT are added as stored.
                    TotalQty = TotalQty + IIf(IsNumeric(.Item("QTY", i).Value), .Item("QTY", i).Value, 0)
                    TotalAmount = TotalAmount + (.Item("Total", i).Value)
                    TotalVAT = TotalVAT + .Item("VAT", i).Value
                Next
            Catch ex As Exception
                ' Only the error number is shown, and the footer boxes below still receive
                ' whatever was summed.
                MessageBox.Show(Err.Number)
            End Try
        End With

        TextBoxTotalQuantity.Text = TotalQty
        ' This write raises TextChanged, which runs salescalculatetotal; it precedes the VAT
        ' percent write so that handler reads the new total.
        TextBoxTotalAmount.Text = TotalAmount.ToString("N2")
        TextBoxTotalVAT.Text = TotalVAT

        If TotalAmount > 0 Then
            ' Skipped at zero total to avoid dividing by zero; for example, 3.25 VAT on 65 gives
            ' 5. Writing it raises the VAT percent handler.
            TextBoxVATPercent.Text = TotalVAT * 100 / TotalAmount
        End If

    End Sub

    ''' <summary>
    ''' Recomputes the VAT amount as total × percent / 100, with non-numeric text counting as 0; for
    ''' example, 200 at 5 gives "10.00". It overwrites TextBoxTotalVAT only while that box is
    ''' disabled, so an enabled box keeps a typed value.
    ''' </summary>
    Private Sub TextBoxVATPercent_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxVATPercent.TextChanged

        calculatedamount = IIf(Not IsNumeric(TextBoxTotalAmount.Text), 0, TextBoxTotalAmount.Text) * IIf(Not IsNumeric(TextBoxVATPercent.Text), 0, TextBoxVATPercent.Text) * 0.01

        If Not Me.TextBoxTotalVAT.Enabled Then
            Me.TextBoxTotalVAT.Text = calculatedamount.ToString("N2")
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the service charge: total × percent / 100, written only while
    ''' TextBoxTotalServiceCharge is disabled.
    ''' </summary>
    Private Sub TextBoxServiceChargePercent_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxServiceChargePercent.TextChanged
        calculatedamount = IIf(Not IsNumeric(TextBoxTotalAmount.Text), 0, TextBoxTotalAmount.Text) * IIf(Not IsNumeric(TextBoxServiceChargePercent.Text), 0, TextBoxServiceChargePercent.Text) * 0.01

        If Not Me.TextBoxTotalServiceCharge.Enabled Then
            Me.TextBoxTotalServiceCharge.Text = calculatedamount.ToString("N2")
        End If
    End Sub


    ''' <summary>
    ''' Every change to the total, including recalculateqty's writes, reruns salescalculatetotal.
    ''' </summary>
    Private Sub TextBoxTotalAmount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxTotalAmount.TextChanged

        salescalculatetotal()

    End Sub

End Class
