' Loads a saved goods-receipt invoice back into the receive form, and offers a search over saved
' receipts. ShowExistingRecord turns the supplier name into a party code, then queries the final
' receipt tables for the invoice number, supplier and chosen warehouse. If that finds nothing, it
' runs the same query against the draft tables. Whichever set answers fills the header boxes from
' its first row and the item grid from every row, and LabelSaveAs and frmshown record which set
' was used. The invoice-number button builds a date-ranged listing of final receipts and hands it
' to a search form.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Drawing.Drawing2D

Partial Public Class scm_ItemReceive

    ''' <summary>
    ''' Works through the class's shared cmd, da, ds, Conn and SqlText, so it replaces whatever
    ''' command and cached table contents they held before. Any failure goes to the catch below and
    ''' stops the load partway, leaving the fields filled so far in place. For example, a DB null
    ''' column cannot be converted into a text box value.
    ''' </summary>
    Private Sub ShowExistingRecord()
        Try


            ' Cleared first so that, after a normal return, an empty label means neither a final
            ' nor a draft record matched.
            LabelSaveAs.Text = ""
            Dim str_party As String
            ' The party code is looked up by the exact text in the supplier combo. Single quotes
            ' are doubled so a name containing an apostrophe stays inside the N'' literal. Top 1
            ' means duplicate names resolve to whichever matching row the server returns first.
            str_party = GetSingleData("PARTY", "PARTY_CODE", "Select top 1 PARTY_CODE from Party where PARTY_NAME=N'" & Replace(ComboBoxSupplier.Text, "'", "''") & "'")
            ' This is the base query for the default warehouse, which is stored with an empty
            ' WarehouseNo. Master columns repeat on every joined detail row, which is why header
            ' fields can be read from row 0 alone. The left join keeps receipt lines whose product
            ' code has no item row, with the item columns null.
            SqlText = "select * from scm_ItemReceiveMaster m inner join scm_ItemReceive r on m.CHALLAN_NUMBER=r.CHALLAN_NUMBER left outer join scm_Items i on r.PRODUCT_CODE=i.ItemCode where m.CHALLAN_NUMBER=? and m.SUPPLIER=? and m.WarehouseNo='' Order by SLNo"
            ' Only the exact texts Warehouse 2 and Warehouse 3 change the filter; any other text
            ' falls back to the empty warehouse number.
            If TextBoxReceiveAt.Text = "Warehouse 2" Then SqlText = "select * from scm_ItemReceiveMaster m inner join scm_ItemReceive r on m.CHALLAN_NUMBER=r.CHALLAN_NUMBER left outer join scm_Items i on r.PRODUCT_CODE=i.ItemCode where m.CHALLAN_NUMBER=? and m.SUPPLIER=? and m.WarehouseNo='2' Order by SLNo"
            If TextBoxReceiveAt.Text = "Warehouse 3" Then SqlText = "select * from scm_ItemReceiveMaster m inner join scm_ItemReceive r on m.CHALLAN_NUMBER=r.CHALLAN_NUMBER left outer join scm_Items i on r.PRODUCT_CODE=i.ItemCode where m.CHALLAN_NUMBER=? and m.SUPPLIER=? and m.WarehouseNo='3' Order by SLNo"
            ' OleDb binds ? placeholders by position, not by name, so the challan number must be
            ' added before the supplier.
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@ChallanNumber", TextBoxInvoiceNumber.Text & "")
            ' Joining with an empty string turns a Nothing value into an empty string, so the
            ' parameter still receives a String.
            cmd.Parameters.AddWithValue("@Supplier", str_party & "")
            da.SelectCommand = cmd
            ' Fill adds rows to an existing table, so clearing it first keeps rows from an earlier
            ' lookup out of this result.
            If ds.Tables("ExistingInvoiceRecords") IsNot Nothing Then ds.Tables("ExistingInvoiceRecords").Clear()
            da.Fill(ds, "ExistingInvoiceRecords")
            ' The grid is emptied before either branch runs, so a miss on both the final and draft
            ' sets leaves it empty.
            DataGridView1.Rows.Clear()
            With ds.Tables("ExistingInvoiceRecords")
                ' Final records take precedence: the draft tables are queried only when no final
                ' row matches.
                If .Rows.Count > 0 Then
                    ' Marks a final record with 0; the draft path sets 1 after loading.
                    frmshown = 0
                    LabelSaveAs.Text = "Final"
                    TextBoxOrderNo.Text = .Rows(0).Item("ORDER_REF_NUMBER")
                    TextBoxGRN.Text = .Rows(0).Item("GRN")
                    ' RECEIVE_DATE must hold a real date; a null cannot be set on the picker and
                    ' ends the load in the catch.
                    DateTimePickerDeliveryDate.Value = .Rows(0).Item("RECEIVE_DATE")
                    TextBoxRemarks.Text = .Rows(0).Item("REMARKS")
                    TextBoxReceivedBy.Text = .Rows(0).Item("RECEIVED_BY")

                    TextBoxTotalTradePrice.Text = .Rows(0).Item("TotalTradePrice")
                    TextBoxTotalSalePrice.Text = .Rows(0).Item("TotalSalePrice")
                    TextBoxTotalVAT.Text = .Rows(0).Item("TotalVAT")
                    TextBoxLessDiscountAmount.Text = .Rows(0).Item("LessDiscountAmount")
                    TextBoxCharges.Text = .Rows(0).Item("Charges")
                    TextBoxBillNo.Text = .Rows(0).Item("BillNo")
                    TextBoxMasterInvoiceNo.Text = .Rows(0).Item("MasterInvoiceNo")
                    TextBoxGateEntryNo.Text = .Rows(0).Item("GateEntryNo")

                    TextBoxDisc_Buffing.Text = .Rows(0).Item("Disc_Buffing")
                    TextBoxDisc_Milling.Text = .Rows(0).Item("Disc_Milling")
                    TextBoxDisc_Others.Text = .Rows(0).Item("Disc_Others")
                    TextBoxDisc_Shiving.Text = .Rows(0).Item("Disc_Shiving")
                    TextBoxDisc_TrackFair.Text = .Rows(0).Item("Disc_TrackFair")
                    TextBoxDisc_Toggleing.Text = .Rows(0).Item("Disc_Toggleing")

                    TextBoxPurchaseOrderNo.Text = .Rows(0).Item("PurchaseOrderNo")
                    TextBoxRequisitionNo.Text = .Rows(0).Item("RequisitionNo")
                    TextBoxMRRNo.Text = .Rows(0).Item("MRRNo")

                    TextBoxVerifiedBy.Text = .Rows(0).Item("VerifiedBy")
                    TextBoxApprovedBy.Text = .Rows(0).Item("ApprovedBy")

                    TextBoxPurchaseOrderNo.Text = .Rows(0).Item("PurchaseOrderNo")

                    TextBoxInc_Insurance.Text = .Rows(0).Item("Inc_Insurance")
                    TextBoxInc_Transport.Text = .Rows(0).Item("Inc_Transport")
                    TextBoxInc_CNF.Text = .Rows(0).Item("Inc_CNF")
                    TextBoxInc_Freight.Text = .Rows(0).Item("Inc_Freight")
                    TextBoxInc_Rework.Text = .Rows(0).Item("Inc_Rework")
                    TextBoxInc_LCCom.Text = .Rows(0).Item("Inc_LCCom")
                    TextBoxInc_Bank.Text = .Rows(0).Item("Inc_Bank")
                    TextBoxInc_Custom.Text = .Rows(0).Item("Inc_Custom")
                    TextBoxInc_Port.Text = .Rows(0).Item("Inc_Port")
                    TextBoxInc_Misc.Text = .Rows(0).Item("Inc_Misc")

                    ComboBoxPurchaseType.Text = .Rows(0).Item("PurchaseType")
                    TextBoxLCNo.Text = .Rows(0).Item("LCNo")
                    ComboBoxForeignCurrency.Text = .Rows(0).Item("ForeignCurrency")
                    TextBoxConversionRate.Text = .Rows(0).Item("ConversionRate")
                    TextBoxTotalTradePrice.Text = .Rows(0).Item("TotalTradePrice")
                    TextBoxTotalSalePrice.Text = .Rows(0).Item("TotalSalePrice")

                    ' i tracks the grid row and advances together with j, so grid row n holds
                    ' result row n and SN numbers the rows from 1.
                    Dim i As Integer = 0
                    For j = 0 To ds.Tables("ExistingInvoiceRecords").Rows.Count - 1
                        DataGridView1.Rows.Add()
                        DataGridView1.Item("SN", i).Value = i + 1
                        DataGridView1.Item("ProductCode", i).Value = .Rows(j).Item("PRODUCT_CODE")
                        DataGridView1.Item("ItemThickness", i).Value = .Rows(j).Item("ItemThickness")
                        DataGridView1.Item("ItemCategory", i).Value = .Rows(j).Item("ItemCategory")
                        DataGridView1.Item("ItemGrade", i).Value = .Rows(j).Item("ItemGrade")
                        DataGridView1.Item("dgvProductName", i).Value = .Rows(j).Item("ItemName")
                        DataGridView1.Item("Qty", i).Value = .Rows(j).Item("QUANTITY")
                        DataGridView1.Item("dgvWeight", i).Value = .Rows(j).Item("WEIGHT")
                        DataGridView1.Item("dgvSize", i).Value = .Rows(j).Item("SIZE")
                        DataGridView1.Item("UnitPrice", i).Value = .Rows(j).Item("PRICE")
                        DataGridView1.Item("UnitVAT", i).Value = .Rows(j).Item("VAT")
                        DataGridView1.Item("Stock", i).Value = .Rows(j).Item("ItemStockInHand")
                        DataGridView1.Item("Batch", i).Value = .Rows(j).Item("BATCH")
                        DataGridView1.Item("ExpireDate", i).Value = .Rows(j).Item("ExpireDate")
                        ' Prefixing an empty string turns a null sale price into empty text, which
                        ' Val reads as 0 in the sale total below.
                        DataGridView1.Item("UnitSalePrice", i).Value = "" & .Rows(j).Item("ItemSalesPrice")
                        ' Line totals are recomputed as quantity times unit price, not read from
                        ' storage. For example, quantity 3 at price 12.5 gives 37.5. Val reads
                        ' leading numeric text and yields 0 for text it cannot parse.
                        DataGridView1.Item("TotalPrice", i).Value = Val(.Rows(j).Item("QUANTITY")) * Val(DataGridView1.Item("UnitPrice", i).Value)
                        DataGridView1.Item("TotalSalePrice", i).Value = Val(.Rows(j).Item("QUANTITY")) * Val(DataGridView1.Item("UnitSalePrice", i).Value)
                        i = i + 1
                    Next

                    ' Net amounts are shown exactly as saved; nothing here recomputes them from
                    ' the grid lines.
                    TextBoxTotalVATModified.Text = .Rows(0).Item("TotalVATModified")
                    TextBoxNetInvoiceAmountModified.Text = .Rows(0).Item("NetInvoiceAmountModified")
                    TextBoxNetInvoiceAmount.Text = .Rows(0).Item("NetInvoiceAmount")

                    ' The VAT percent is derived, not stored: TotalVAT 15 against TotalTradePrice
                    ' 100 gives 15. When the VAT is zero or not numeric, the percent box keeps its
                    ' previous text.
                    If Val(TextBoxTotalVAT.Text) > 0 Then TextBoxVATPercent.Text = Val(TextBoxTotalVAT.Text) * 100 / Val(TextBoxTotalTradePrice.Text)

                Else

                    'check is the record is in draft
                    SqlText = "select * from scm_ItemReceiveMasterDraft m inner join scm_ItemReceiveDraft r on m.CHALLAN_NUMBER=r.CHALLAN_NUMBER left outer join scm_Items i on r.PRODUCT_CODE=i.ItemCode where m.CHALLAN_NUMBER=? and m.SUPPLIER=? and m.WarehouseNo='' Order by SLNo"
                    ' The draft tables share the master and detail column layout, and the same
                    ' three warehouse choices apply.
                    If TextBoxReceiveAt.Text = "Warehouse 2" Then SqlText = "select * from scm_ItemReceiveMasterDraft m inner join scm_ItemReceiveDraft r on m.CHALLAN_NUMBER=r.CHALLAN_NUMBER left outer join scm_Items i on r.PRODUCT_CODE=i.ItemCode where m.CHALLAN_NUMBER=? and m.SUPPLIER=? and m.WarehouseNo='2' Order by SLNo"
                    If TextBoxReceiveAt.Text = "Warehouse 3" Then SqlText = "select * from scm_ItemReceiveMasterDraft m inner join scm_ItemReceiveDraft r on m.CHALLAN_NUMBER=r.CHALLAN_NUMBER left outer join scm_Items i on r.PRODUCT_CODE=i.ItemCode where m.CHALLAN_NUMBER=? and m.SUPPLIER=? and m.WarehouseNo='3' Order by SLNo"
                    cmd = New OleDbCommand(SqlText, Conn)
                    cmd.Parameters.AddWithValue("@ChallanNumber", TextBoxInvoiceNumber.Text & "")
                    cmd.Parameters.AddWithValue("@Supplier", str_party & "")
                    da.SelectCommand = cmd
                    ' A separate cached table name keeps draft rows apart from the final-record
                    ' table filled above.
                    If ds.Tables("ExistingInvoiceRecordsDraft") IsNot Nothing Then ds.Tables("ExistingInvoiceRecordsDraft").Clear()
                    da.Fill(ds, "ExistingInvoiceRecordsDraft")
                    With ds.Tables("ExistingInvoiceRecordsDraft")
                        ' No draft either: the method returns with the label blank and the grid
                        ' empty, while the other header boxes keep whatever text they had before.
                        If .Rows.Count = 0 Then Exit Sub
                        ' Header and grid filling below mirror the final branch field for field,
                        ' so a column added to one branch needs adding to the other.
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
                        TextBoxCharges.Text = .Rows(0).Item("Charges")
                        TextBoxBillNo.Text = .Rows(0).Item("BillNo")
                        TextBoxMasterInvoiceNo.Text = .Rows(0).Item("MasterInvoiceNo")
                        TextBoxGateEntryNo.Text = .Rows(0).Item("GateEntryNo")

                        TextBoxDisc_Buffing.Text = .Rows(0).Item("Disc_Buffing")
                        TextBoxDisc_Milling.Text = .Rows(0).Item("Disc_Milling")
                        TextBoxDisc_Others.Text = .Rows(0).Item("Disc_Others")
                        TextBoxDisc_Shiving.Text = .Rows(0).Item("Disc_Shiving")
                        TextBoxDisc_TrackFair.Text = .Rows(0).Item("Disc_TrackFair")
                        TextBoxDisc_Toggleing.Text = .Rows(0).Item("Disc_Toggleing")

                        TextBoxRequisitionNo.Text = .Rows(0).Item("RequisitionNo")
                        TextBoxMRRNo.Text = .Rows(0).Item("MRRNo")
                        TextBoxVerifiedBy.Text = .Rows(0).Item("VerifiedBy")
                        TextBoxApprovedBy.Text = .Rows(0).Item("ApprovedBy")

                        TextBoxPurchaseOrderNo.Text = .Rows(0).Item("PurchaseOrderNo")

                        TextBoxInc_Insurance.Text = .Rows(0).Item("Inc_Insurance")
                        TextBoxInc_Transport.Text = .Rows(0).Item("Inc_Transport")
                        TextBoxInc_CNF.Text = .Rows(0).Item("Inc_CNF")
                        TextBoxInc_Freight.Text = .Rows(0).Item("Inc_Freight")
                        TextBoxInc_Rework.Text = .Rows(0).Item("Inc_Rework")
                        TextBoxInc_LCCom.Text = .Rows(0).Item("Inc_LCCom")
                        TextBoxInc_Bank.Text = .Rows(0).Item("Inc_Bank")
                        TextBoxInc_Custom.Text = .Rows(0).Item("Inc_Custom")
                        TextBoxInc_Port.Text = .Rows(0).Item("Inc_Port")
                        TextBoxInc_Misc.Text = .Rows(0).Item("Inc_Misc")

                        ComboBoxPurchaseType.Text = .Rows(0).Item("PurchaseType")
                        TextBoxLCNo.Text = .Rows(0).Item("LCNo")
                        ComboBoxForeignCurrency.Text = .Rows(0).Item("ForeignCurrency")
                        TextBoxConversionRate.Text = .Rows(0).Item("ConversionRate")
                        TextBoxTotalTradePrice.Text = .Rows(0).Item("TotalTradePrice")
                        TextBoxTotalSalePrice.Text = .Rows(0).Item("TotalSalePrice")

                        ' Same row pairing as the final branch: grid row n holds draft row n, with
                        ' SN counting from 1.
                        Dim i As Integer = 0
                        For j = 0 To ds.Tables("ExistingInvoiceRecordsDraft").Rows.Count - 1
                            DataGridView1.Rows.Add()
                            DataGridView1.Item("SN", i).Value = i + 1
                            DataGridView1.Item("ProductCode", i).Value = .Rows(j).Item("PRODUCT_CODE")
                            DataGridView1.Item("ItemThickness", i).Value = .Rows(j).Item("ItemThickness")
                            DataGridView1.Item("ItemCategory", i).Value = .Rows(j).Item("ItemCategory")
                            DataGridView1.Item("ItemGrade", i).Value = .Rows(j).Item("ItemGrade")
                            DataGridView1.Item("dgvProductName", i).Value = .Rows(j).Item("ItemName")
                            DataGridView1.Item("Qty", i).Value = .Rows(j).Item("QUANTITY")
                            DataGridView1.Item("dgvWeight", i).Value = .Rows(j).Item("WEIGHT")
                            DataGridView1.Item("dgvSize", i).Value = .Rows(j).Item("SIZE")
                            DataGridView1.Item("UnitPrice", i).Value = .Rows(j).Item("PRICE")
                            DataGridView1.Item("UnitVAT", i).Value = .Rows(j).Item("VAT")
                            DataGridView1.Item("Stock", i).Value = .Rows(j).Item("ItemStockInHand")
                            DataGridView1.Item("Batch", i).Value = .Rows(j).Item("BATCH")
                            DataGridView1.Item("ExpireDate", i).Value = .Rows(j).Item("ExpireDate")
                            DataGridView1.Item("UnitSalePrice", i).Value = "" & .Rows(j).Item("ItemSalesPrice")
                            DataGridView1.Item("TotalPrice", i).Value = Val(.Rows(j).Item("QUANTITY")) * Val(DataGridView1.Item("UnitPrice", i).Value)
                            ' As in the final branch, a null sale price reaches Val as empty text
                            ' and gives a sale total of 0.
                            DataGridView1.Item("TotalSalePrice", i).Value = Val(.Rows(j).Item("QUANTITY")) * Val(DataGridView1.Item("UnitSalePrice", i).Value)
                            i = i + 1
                        Next

                        TextBoxTotalVATModified.Text = .Rows(0).Item("TotalVATModified")
                        TextBoxNetInvoiceAmountModified.Text = .Rows(0).Item("NetInvoiceAmountModified")
                        TextBoxNetInvoiceAmount.Text = .Rows(0).Item("NetInvoiceAmount")

                        ' Same derivation as the final branch, for example VAT 30 on trade price
                        ' 200 gives 15.
                        If Val(TextBoxTotalVAT.Text) > 0 Then TextBoxVATPercent.Text = Val(TextBoxTotalVAT.Text) * 100 / Val(TextBoxTotalTradePrice.Text)
                    End With
                    ' Reached only when draft rows were loaded, since an empty draft result has
                    ' already returned.
                    frmshown = 1
                End If
            End With
        Catch ex As Exception
            ' Any error is reported in a message box with belnelor as its caption, and the method
            ' returns without rethrowing.
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' Lists only final receipts from scm_ItemReceiveMaster; draft records are not included in this
    ''' search.
    ''' </summary>
    Private Sub ButtonInvoiceNumber_Click(sender As Object, e As EventArgs) Handles ButtonInvoiceNumber.Click

        Dim obj As New FormGeneralSearch
        ' The range covers whole days, from midnight on DateFrom up to 23:59:59.999 on DateTo.
        ' Both dates are written into the SQL as text, so the server must read the format the
        ' current culture produces. Convert style 103 shows the receive date as day/month/year,
        ' and a subquery against Party supplies the supplier name for each row.
        obj.PassQuery("select Challan_Number as [Invoice Number], (select PARTY_NAME from Party where Party.PARTY_CODE=scm_ItemReceiveMaster.Supplier) as [Supplier Name], convert(varchar(30),Receive_Date,103) as [Receive Date] , TotalTradePrice, TotalVat, LessDiscountAmount, NetInvoiceAmount, Entry_On from scm_ItemReceiveMaster Where Entry_On>='" & DateTimePickerDateFrom.Value.Date & "' and Entry_On<='" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.999") & "'")

    End Sub

End Class
