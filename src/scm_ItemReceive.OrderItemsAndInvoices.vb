' Drives the item-receive form's order and invoice lookups: it loads requisition or approved
' purchase-order lines into DataGridView1, sums the discount and charge boxes, and builds invoice
' and ledger reports. Each search button clears the shared gSearchValue string and hands a query
' to FormGeneralSearch. When that button or a related one gets focus, its handler splits
' gSearchValue on "#" and writes the parts into text boxes. Those TextChanged handlers then reload
' the grid, but only once a supplier is chosen and frmshown allows it. Both loaders reuse the
' shared cmd, da and the "ExistingInvoiceRecords" table of ds.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class scm_ItemReceive
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Queries the requisition master, its detail lines and the item catalogue for the number in
    ''' TextBoxOrderNo, then rebuilds the grid with one row per detail line;
    ''' TextBoxOrderNo_TextChanged calls it only when frmshown = 1.
    ''' </summary>
    Private Sub LoadOrderItems()
        Try
            ' The LEFT OUTER JOIN keeps detail lines whose InventoryCode has no scm_Items row, and
            ' their item columns arrive as DBNull and are copied into the cells as is. OleDb binds
            ' "?" by position, so the name given to AddWithValue is only a label.
            SqlText = "select m.*, d.InventoryCode, d.OrderQuantity, d.OrderWeight, d.OrderSize, scm_Items.* from [scm_ItemRequisitionMaster] m inner join [scm_ItemRequisitionDetails] d on m.[RequisitionNumber]=d.[RequisitionNumber] LEFT OUTER JOIN scm_Items ON d.InventoryCode = scm_Items.ItemCode Where m.[RequisitionNumber]=? Order by SN"


            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("RequisitionNumber", TextBoxOrderNo.Text)
            da.SelectCommand = cmd
            ' Fill adds rows to a table that already exists, so clearing first keeps lines from
            ' the previously loaded order or purchase order out of this table, which
            ' LoadPurchaseOrderItems also uses.
            If ds.Tables("ExistingInvoiceRecords") IsNot Nothing Then ds.Tables("ExistingInvoiceRecords").Clear()
            da.Fill(ds, "ExistingInvoiceRecords")
            ' The grid is cleared before the row check, so a number with no rows leaves it empty.
            DataGridView1.Rows.Clear()
            If ds.Tables("ExistingInvoiceRecords").Rows.Count > 0 Then


                With ds.Tables("ExistingInvoiceRecords")

                    Dim I As Integer = 0
                    For J As Integer = 0 To ds.Tables("ExistingInvoiceRecords").Rows.Count - 1


                        DataGridView1.Rows.Add()

                        DataGridView1.Item("SN", I).Value = I + 1
                        DataGridView1.Item("ProductCode", I).Value = .Rows(J).Item("ItemCode")
                        DataGridView1.Item("ItemThickness", I).Value = .Rows(J).Item("ItemThickness")
                        DataGridView1.Item("ItemCategory", I).Value = .Rows(J).Item("ItemCategory")
                        DataGridView1.Item("ItemGrade", I).Value = .Rows(J).Item("ItemGrade")
                        DataGridView1.Item("dgvProductName", I).Value = .Rows(J).Item("ItemName")


                        ' Quantity, weight and size come from the requisition detail line, while
                        ' unit price and stock in hand come from the catalogue item.
                        DataGridView1.Item("Qty", I).Value = .Rows(J).Item("OrderQuantity")
                        DataGridView1.Item("dgvWeight", I).Value = .Rows(J).Item("OrderWeight")
                        DataGridView1.Item("dgvSize", I).Value = .Rows(J).Item("OrderSize")
                        DataGridView1.Item("UnitPrice", I).Value = .Rows(J).Item("ItemUnitCost")
                        DataGridView1.Item("Stock", I).Value = .Rows(J).Item("ItemStockInHand")
                        ' The expiry default is the current date and time moved one year ahead,
                        ' with the time of day kept.
                        DataGridView1.Item("ExpireDate", I).Value = DateAdd(DateInterval.Year, 1, Now)
                        I = I + 1
                    Next

                End With
            End If


        Catch ex As Exception
            ' Any failure, such as a missing column, lands here after the grid may already be
            ' partly filled.
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the first "#"-separated part of gSearchValue as the order number; the empty check
    ''' means gaining focus with nothing pending changes nothing.
    ''' </summary>
    Private Sub ButtonSearch_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSearch.GotFocus
        If gSearchValue = "" Then Exit Sub
        ' Appending "#" makes Split always return at least two parts, so index 0 is always there.
        gSearchValue += "#"
        ' For example, "R7#Central" becomes "R7#Central#" and part 0 is "R7"; setting the text
        ' fires TextBoxOrderNo_TextChanged, which may reload the grid.
        TextBoxOrderNo.Text = gSearchValue.Split("#")(0)
        ' Resetting it stops a later focus event from applying the same value again.
        gSearchValue = ""
        If TextBoxOrderNo.Text <> "" Then
            TextBoxOrderNo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Needs a supplier first, then picks the requisition source from TextBoxReceiveAt: "Warehouse
    ''' 2", "Warehouse 3", or Central for any other text. gSearchValue is emptied so the focus
    ''' handler cannot pick up a stale value.
    ''' </summary>
    Private Sub ButtonSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSearch.Click
        If ComboBoxSupplier.Text = "" Then
            MessageBox.Show("Provided Supplier Name")
            ComboBoxSupplier.Focus()
        Else
            Dim SearchForm As New FormGeneralSearch
            gSearchValue = ""
            If TextBoxReceiveAt.Text = "Warehouse 2" Then
                ' The upper bound is the To date plus " 23:59:59.999" through CDate, so
                ' requisitions from the whole last day are included; with both pickers on one day
                ' the range covers that full day.
                SearchForm.PassQuery("select [RequisitionNumber],RequisitionFrom,[RequisitionDate],[RequisitionPreparedBy],[RequisitionStatus],[RequisitionApprovedBy] from [scm_ItemRequisitionMaster] where [RequisitionDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [RequisitionDate]<='" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.999") & "' and RequisitionFrom='Warehouse 2'")
            ElseIf TextBoxReceiveAt.Text = "Warehouse 3" Then
                SearchForm.PassQuery("select [RequisitionNumber],RequisitionFrom,[RequisitionDate],[RequisitionPreparedBy],[RequisitionStatus],[RequisitionApprovedBy] from [scm_ItemRequisitionMaster] where [RequisitionDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [RequisitionDate]<='" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.999") & "' and RequisitionFrom='Warehouse 3'")
            Else
                SearchForm.PassQuery("select [RequisitionNumber],RequisitionFrom,[RequisitionDate],[RequisitionPreparedBy],[RequisitionStatus],[RequisitionApprovedBy] from [scm_ItemRequisitionMaster] where [RequisitionDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [RequisitionDate]<='" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.999") & "' and RequisitionFrom='Central'")
            End If
        End If


    End Sub

    ''' <summary>
    ''' Runs on every change of the order number, so each keystroke with no supplier shows the
    ''' message again, and with a supplier reloads the grid once frmshown is 1.
    ''' </summary>
    Private Sub TextBoxOrderNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOrderNo.TextChanged
        If ComboBoxSupplier.Text = "" Then
            MessageBox.Show("Provided Supplier Name")
            ComboBoxSupplier.Focus()
        Else
            If frmshown = 1 Then
                LoadOrderItems()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each of the six discount boxes recomputes the total on any change.
    ''' </summary>
    Private Sub TextBoxDisc_TrackFair_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxDisc_TrackFair.TextChanged
        CalculateDiscountAmount()
    End Sub

    Private Sub TextBoxDisc_Buffing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxDisc_Buffing.TextChanged
        CalculateDiscountAmount()
    End Sub

    Private Sub TextBoxDisc_Others_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxDisc_Others.TextChanged
        CalculateDiscountAmount()
    End Sub

    Private Sub TextBoxDisc_Shiving_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxDisc_Shiving.TextChanged
        CalculateDiscountAmount()
    End Sub

    Private Sub TextBoxDisc_Toggleing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxDisc_Toggleing.TextChanged
        CalculateDiscountAmount()
    End Sub

    Private Sub TextBoxDisc_Milling_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxDisc_Milling.TextChanged
        CalculateDiscountAmount()
    End Sub
    ''' <summary>
    ''' Val reads the leading number of each box and gives 0 for empty or non-numeric text, so
    ''' "12.5", "" and "3abc" add up to 15.5; the Double sum becomes the box's text.
    ''' </summary>
    Private Sub CalculateDiscountAmount()
        TextBoxLessDiscountAmount.Text = Val(TextBoxDisc_TrackFair.Text) + Val(TextBoxDisc_Buffing.Text) + Val(TextBoxDisc_Others.Text) + Val(TextBoxDisc_Shiving.Text) + Val(TextBoxDisc_Toggleing.Text) + Val(TextBoxDisc_Milling.Text)

    End Sub
    ''' <summary>
    ''' Adds the ten charge boxes the same way, with Val turning blank boxes into 0.
    ''' </summary>
    Private Sub CalculateChargeAmount()
        TextBoxCharges.Text = Val(TextBoxInc_Insurance.Text) + Val(TextBoxInc_Transport.Text) + Val(TextBoxInc_CNF.Text) + Val(TextBoxInc_Freight.Text) + Val(TextBoxInc_Rework.Text) + Val(TextBoxInc_LCCom.Text) + Val(TextBoxInc_Bank.Text) + Val(TextBoxInc_Custom.Text) + Val(TextBoxInc_Port.Text) + Val(TextBoxInc_Misc.Text)
    End Sub

    ''' <summary>
    ''' Checks for a supplier and a master invoice number, each check stopping at the first gap,
    ''' before passing both texts to PrintReport.
    ''' </summary>
    Private Sub ButtonShowMasterInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShowMasterInvoice.Click
        If ComboBoxSupplier.Text = "" Then
            MessageBox.Show("Select Supplier.", belnelor)
            ComboBoxSupplier.Focus()
            Exit Sub
        End If
        If TextBoxMasterInvoiceNo.Text = "" Then
            MessageBox.Show("Provide Master Invoice Number.", belnelor)
            TextBoxMasterInvoiceNo.Focus()
            Exit Sub
        End If
        PrintReport(TextBoxMasterInvoiceNo.Text, ComboBoxSupplier.Text)
    End Sub

    ''' <summary>
    ''' Builds a call to the stored procedure scm_spReports for the master receive report, with a
    ''' fixed wide date range and the supplier's party code, loads the result and shows it in a
    ''' Crystal Reports viewer.
    ''' </summary>
    Private Sub ButtonSummaryInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSummaryInvoice.Click
        If ComboBoxSupplier.Text = "" Then
            MessageBox.Show("Select Supplier.", belnelor)
            ComboBoxSupplier.Focus()
            Exit Sub
        End If
        If TextBoxMasterInvoiceNo.Text = "" Then
            MessageBox.Show("Provide Master Invoice Number.", belnelor)
            TextBoxMasterInvoiceNo.Focus()
            Exit Sub
        End If
        ' The party code is read from the first Party row whose PARTY_NAME matches the supplier,
        ' as an N'' Unicode literal. Doubling single quotes keeps a quote in the invoice number or
        ' name from closing the SQL string literal.
        SqlText = "Exec scm_spReports @ReportName='scmItemReceiveMaster', @DateFrom='" & "1/1/2000" & "', @DateTo='" & "1/1/2030" & "', @Administrator=" & 1 & ", @EntryBy='" & "" & "', @InvoiceNo='" & TextBoxMasterInvoiceNo.Text.Replace("'", "''") & "', @ID='" & CStr(GetSingleData("Party", "PARTY_CODE", "select top 1 PARTY_CODE from Party where PARTY_NAME=N'" & ComboBoxSupplier.Text.Replace("'", "''") & "'")).Replace("'", "''") & "', @ReceiptNumber='" & "" & "', @ReceiveFromType='" & "" & "', @Branch='" & "" & "', @Location='" & "" & "', @Currency='" & "" & "', @PaymentMethod='" & "" & "'"


        ' Only OleDbException is caught around the fill; it restores the cursor and leaves before
        ' any report is built.
        Me.Cursor = Cursors.WaitCursor
        Try

            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' With constraints off, Fill can load rows from the procedure result that would
            ' otherwise break the dataset's constraints.
            ds.EnforceConstraints = False
            If ds.Tables("StockInReport") IsNot Nothing Then ds.Tables("StockInReport").Clear()
            da.Fill(ds, "StockInReport")

        Catch ex As OleDb.OleDbException
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Try
            Dim r1 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The report file is read from the Reports folder under ResourcePath and bound to the
            ' freshly filled table.
            r1.Load(ResourcePath & "\Reports\CrystalReport_scm_ItemReceiveMaster.rpt")
            r1.SetDataSource(ds.Tables("StockInReport"))

            Dim frmReport As New Report
            frmReport.CrystalReportViewer1.ReportSource = r1
            frmReport.WindowState = FormWindowState.Maximized
            ' The viewer opens maximized inside the same MDI parent as this form.
            frmReport.MdiParent = MdiParent
            frmReport.Show()

            ds.Tables("StockInReport").Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Reached both after success and after a caught report error, so the wait cursor is always
        ' reset on these paths.
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub TextBoxMasterInvoiceNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxMasterInvoiceNo.TextChanged

    End Sub

    ''' <summary>
    ''' Offers only approved purchase orders whose date falls within the pickers' range, including
    ''' the whole To day.
    ''' </summary>
    Private Sub ButtonSearchPurchaseOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ComboBoxSupplier.Text = "" Then
            MessageBox.Show("Provided Supplier Name")
            ComboBoxSupplier.Focus()
        Else
            Dim SearchForm As New FormGeneralSearch
            gSearchValue = ""
            SearchForm.PassQuery("select * from scm_PurchaseOrderMaster Where PurchaseOrderDate>='" & DateTimePickerDateFrom.Value.Date & "' and PurchaseOrderDate<='" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.999") & "' and PurchaseOrderStatus='Approved'")
        End If
    End Sub

    ''' <summary>
    ''' There is no empty check here, so an empty gSearchValue becomes "#", part 0 is "", and the PO
    ''' box is cleared, which fires its TextChanged.
    ''' </summary>
    Private Sub ButtonSearchPurchaseOrder_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        gSearchValue += "#"
        TextBoxPurchaseOrderNo.Text = gSearchValue.Split("#")(0)
        gSearchValue = ""
        If TextBoxPurchaseOrderNo.Text <> "" Then
            TextBoxPurchaseOrderNo.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Skips changes made while frmshown is 0; otherwise it fills the LC number from the first
    ''' scm_LC_Open row for this PO before loading the lines.
    ''' </summary>
    Private Sub TextBoxPurchaseOrderNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxPurchaseOrderNo.TextChanged
        If frmshown = 0 Then Exit Sub
        If ComboBoxSupplier.Text = "" Then
            MessageBox.Show("Provided Supplier Name")
            ComboBoxSupplier.Focus()
        Else
            TextBoxLCNo.Text = GetSingleData("scm_LC_Open", "LCNumber", "Select top 1 LCNumber from scm_LC_Open Where PONumber='" & TextBoxPurchaseOrderNo.Text.Replace("'", "''") & "'")

            LoadPurchaseOrderItems()
        End If
    End Sub

    ''' <summary>
    ''' Same grid fill as LoadOrderItems, but from approved purchase order lines joined to the item
    ''' catalogue.
    ''' </summary>
    Private Sub LoadPurchaseOrderItems()
        Try

            ' The grid loop reads OrderQuantity, ItemUnitCost and other columns by name, so the
            ' joined result must contain those names.
            SqlText = "select * from scm_PurchaseOrderMaster m inner join  scm_PurchaseOrderDetails d on m.PurchaseOrderNumber=d.PurchaseOrderNumber left outer join scm_items i on d.InventoryCode=i.ItemCode Where  PurchaseOrderStatus='Approved' and m.PurchaseOrderNumber=?"


            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("PurchaseOrderNumber", TextBoxPurchaseOrderNo.Text)
            da.SelectCommand = cmd
            If ds.Tables("ExistingInvoiceRecords") IsNot Nothing Then ds.Tables("ExistingInvoiceRecords").Clear()
            da.Fill(ds, "ExistingInvoiceRecords")
            ' As in LoadOrderItems, the grid is cleared before the row check, so an unknown or
            ' unapproved PO leaves the grid empty.
            DataGridView1.Rows.Clear()
            If ds.Tables("ExistingInvoiceRecords").Rows.Count > 0 Then


                With ds.Tables("ExistingInvoiceRecords")

                    Dim I As Integer = 0
                    For J As Integer = 0 To ds.Tables("ExistingInvoiceRecords").Rows.Count - 1

                        DataGridView1.Rows.Add()

                        DataGridView1.Item("SN", I).Value = I + 1
                        DataGridView1.Item("ProductCode", I).Value = .Rows(J).Item("ItemCode")
                        DataGridView1.Item("ItemThickness", I).Value = .Rows(J).Item("ItemThickness")
                        DataGridView1.Item("ItemCategory", I).Value = .Rows(J).Item("ItemCategory")
                        DataGridView1.Item("ItemGrade", I).Value = .Rows(J).Item("ItemGrade")
                        DataGridView1.Item("dgvProductName", I).Value = .Rows(J).Item("ItemName")


                        DataGridView1.Item("Qty", I).Value = .Rows(J).Item("OrderQuantity")
                        DataGridView1.Item("dgvWeight", I).Value = .Rows(J).Item("OrderWeight")
                        DataGridView1.Item("dgvSize", I).Value = .Rows(J).Item("OrderSize")
                        DataGridView1.Item("UnitPrice", I).Value = .Rows(J).Item("ItemUnitCost")
                        DataGridView1.Item("Stock", I).Value = .Rows(J).Item("ItemStockInHand")
                        DataGridView1.Item("ExpireDate", I).Value = DateAdd(DateInterval.Year, 1, Now)

                        I = I + 1
                    Next

                End With

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
    ''' <summary>
    ''' Searches receive masters by Entry_On in the DTPFrom to DTPTo range. The supplier name comes
    ''' from a subquery on Party, and style 103 shows the receive date as day/month/year.
    ''' </summary>
    Private Sub ButtonLoadFinalInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim SearchForm As New FormGeneralSearch
        gSearchValue = ""
        SearchForm.PassQuery("select Challan_Number as [Invoice Number], (select PARTY_NAME from Party where Party.PARTY_CODE=scm_ItemReceiveMaster.Supplier) as [Supplier Name], convert(varchar(30),Receive_Date,103) as [Receive Date] , TotalTradePrice, TotalVat, LessDiscountAmount, NetInvoiceAmount, Entry_On from scm_ItemReceiveMaster Where Entry_On>='" & DTPFrom.Value.Date & "' and Entry_On<='" & CDate(DTPTo.Value.Date & " 23:59:59.999") & "'")
    End Sub
    Private Sub ButtonLoadFinalInvoice_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        gSearchValue += "#"
        ' Part 1 becomes the supplier and part 0 the invoice number, in the order of the first two
        ' columns selected above. With no "#" in gSearchValue, "INV7" becomes "INV7#", so the
        ' supplier is set to "".
        ComboBoxSupplier.Text = gSearchValue.Split("#")(1)
        TextBoxInvoiceNo.Text = gSearchValue.Split("#")(0)
        gSearchValue = ""
        If TextBoxInvoiceNo.Text <> "" Then
            TextBoxInvoiceNo.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Keeps TextBoxInvoiceNumber as a copy of TextBoxInvoiceNo.
    ''' </summary>
    Private Sub TextBoxInvoiceNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TextBoxInvoiceNumber.Text = TextBoxInvoiceNo.Text
    End Sub

    Private Sub ButtonClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TextBoxInvoiceNo.Text = ""
        TextBoxInvoiceNumber.Text = ""
    End Sub

    Private Sub LabelGRN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.Click

    End Sub

    ''' <summary>
    ''' Works the same as ButtonLoadFinalInvoice_GotFocus, but the empty check stops a focus event
    ''' with nothing pending from blanking the supplier and invoice boxes.
    ''' </summary>
    Private Sub ButtonInvoiceNumber_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonInvoiceNumber.GotFocus
        If gSearchValue = "" Then Exit Sub
        gSearchValue += "#"
        ComboBoxSupplier.Text = gSearchValue.Split("#")(1)
        TextBoxInvoiceNo.Text = gSearchValue.Split("#")(0)
        gSearchValue = ""
        If TextBoxInvoiceNo.Text <> "" Then
            TextBoxInvoiceNo.Focus()
        End If
    End Sub
    Private Sub ButtonItemLedger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Passes the From and To dates without their time part, plus the summary flag, to
        ' ItemLedgerReport.
        ItemLedgerReport(DTPFrom.Value.Date, DTPTo.Value.Date, CheckBoxSummary.Checked)
    End Sub

End Class
