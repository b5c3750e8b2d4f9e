' Loads an existing stock-in receive invoice for the chosen supplier and invoice number into the
' form, trying the final tables first and then the draft tables, and shows which one matched in
' LabelSaveAs. Grid edits and row removals recompute trade, sale and VAT totals into form-level
' amounts, which showCurrentState writes to the total boxes. The alternate VAT boxes derive a
' modified net amount from those same amounts. PrintReport fills two named tables of the shared
' DataSet, binds them to a Crystal report and its subreport, and opens the report in a viewer
' under the form's MDI parent. Every fill here reuses the command, adapter and DataSet held on
' RegisterMicrosoftVisualStudio, and single quotes are doubled in each value placed into SQL text.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class StockInProductReceiveMulty
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the running amounts to zero and empties the header boxes; the grid, supplier, invoice
    ''' number, received-by box and delivery date are left as they are.
    ''' </summary>
    Private Sub clearValues()
        PreviousOutstandingAmount = 0
        TotalOutstandingAmount = 0
        TotalTradePrice = 0
        TotalInventorySalePrice = 0
        TotalVAT = 0
        NetInvoiceAmount = 0
        AdjustmentAmount = 0
        LessDiscountAmount = 0

        TextBoxOrderNo.Text = ""
        TextBoxGRN.Text = ""
        TextBoxChallanCashReceive.Text = ""
        TextBoxRemarks.Text = ""
        ' Assigning the integer 0 to Text stores "0", so these two boxes read as zero rather than
        ' blank when VatModification parses them.
        TextBoxAdjustmentAmount.Text = 0
        TextBoxLessDiscountAmount.Text = 0
        ComboBoxProductGroup.Text = ""
        TextBoxMasterInvoiceNo.Text = ""

    End Sub
    ''' <summary>
    ''' The final tables are queried first, and the draft tables only when that returns no rows, so
    ''' a final record wins over a draft with the same challan and supplier. When neither has rows,
    ''' the method exits after clearing the grid and invoice type, leaving the other header boxes
    ''' unchanged.
    ''' </summary>
    Private Sub ShowExistingRecord()
        Try
            ' Cleared first so that a lookup with no match leaves neither "Final" nor "Draft", the
            ' value PrintReport later passes as ReportType.
            LabelSaveAs.Text = ""

            ' The supplier name is resolved to its party code, and top 1 means two parties with
            ' the same name yield a single code.
            Dim suppliercode As String = RegisterMicrosoftVisualStudio.GetSingleData("PARTY", "PARTY_CODE", "Select top 1 PARTY_CODE from Party where PARTY_NAME=N'" & Replace(ComboBoxSupplier.Text, "'", "''") & "'")
            ' Master and detail rows are joined on both challan number and supplier, so lines of
            ' another supplier's invoice with the same number are excluded. Ordering by SLNO cast
            ' to int puts "10" after "9" rather than after "1". The coalesce calls turn missing
            ' flags and prices into 0 and a missing batch or master invoice number into empty
            ' text.
            RegisterMicrosoftVisualStudio.SqlText = "select coalesce(UnitSalePrice,0) as UnitSalePrice, coalesce(AutoVat,0) as AutoVat, coalesce(AutoBatch,0) as AutoBatch,SLNO,srm.[RECEIVE_DATE],[ORDER_REF_NUMBER],InvoiceType,[GRN],coalesce(TotalChallanCash,0) as TotalChallanCash,coalesce(MasterInvoiceNo,'') as MasterInvoiceNo,[RECEIVED_BY],[REMARKS],[ENTRY_BY],[ENTRY_ON],[TotalTradePrice],[TotalSalePrice],[TotalVAT],[LessDiscountAmount],[NetInvoiceAmount],[AdjustmentAmount],[TotalVATModified],[NetInvoiceAmountModified],[PRODUCT_CODE],[QUANTITY],PRICE,VAT,coalesce(BATCH,'') as BATCH, coalesce(ExpireDate,'') as ExpireDate, " & _
                                            "(SELECT PRODUCT_NAME from PRODUCT where PRODUCT.PRODUCT_CODE=sr.PRODUCT_CODE) as PRODUCT_NAME, " & _
                                            "(SELECT PRODUCT_STOCK_IN_HAND from PRODUCT where PRODUCT.PRODUCT_CODE=sr.PRODUCT_CODE) as STOCK " & _
                                            "from STOCK_IN_PRODUCT_RECEIVE_MASTER as srm inner join STOCK_IN_PRODUCT_RECEIVE as sr on srm.CHALLAN_NUMBER=sr.CHALLAN_NUMBER and srm.Supplier=sr.Supplier where srm.CHALLAN_NUMBER='" & Replace(TextBoxInvoiceNumber.Text, "'", "''") & "' and srm.SUPPLIER='" & Replace(suppliercode, "'", "''") & "' order by cast(SLNO as int)"
            RegisterMicrosoftVisualStudio.cmd = New OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
            RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
            ' The DataSet is shared and outlives this call, so the named table is emptied before
            ' Fill; without this, rows from an earlier lookup would remain alongside the new ones.
            If Not RegisterMicrosoftVisualStudio.ds.Tables("ExistingInvoiceRecords") Is Nothing Then RegisterMicrosoftVisualStudio.ds.Tables("ExistingInvoiceRecords").Clear()
            RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "ExistingInvoiceRecords")
            ' Emptied before the branch, so the draft path also starts from an empty grid.
            DataGridView1.Rows.Clear()
            ComboBoxInvoiceType.Text = ""
            If RegisterMicrosoftVisualStudio.ds.Tables("ExistingInvoiceRecords").Rows.Count > 0 Then
                LabelSaveAs.Text = "Final"
                With RegisterMicrosoftVisualStudio.ds.Tables("ExistingInvoiceRecords")
                    ' Header fields are read from row 0 because every row of the join repeats the
                    ' same master columns.
                    TextBoxOrderNo.Text = .Rows(0)("ORDER_REF_NUMBER")
                    TextBoxGRN.Text = .Rows(0)("GRN")
                    ComboBoxInvoiceType.Text = .Rows(0)("InvoiceType")
                    TextBoxChallanCashReceive.Text = .Rows(0)("TotalChallanCash")
                    DateTimePickerDeliveryDate.Value = .Rows(0)("RECEIVE_DATE")
                    TextBoxRemarks.Text = .Rows(0)("REMARKS")
                    TextBoxReceivedBy.Text = .Rows(0)("RECEIVED_BY")
                    TextBoxTotalTradePrice.Text = .Rows(0)("TotalTradePrice")
                    TextBoxTotalSalePrice.Text = .Rows(0)("TotalSalePrice")
                    TextBoxTotalVAT.Text = .Rows(0)("TotalVAT")
                    TextBoxLessDiscountAmount.Text = .Rows(0)("LessDiscountAmount")
                    TextBoxAdjustmentAmount.Text = .Rows(0)("AdjustmentAmount")
                    TextBoxMasterInvoiceNo.Text = .Rows(0)("MasterInvoiceNo")
                    ' Because the grid was just emptied, j always equals i, so each grid row lines
                    ' up with its table row.
                    Dim j As Integer = 0
                    For i As Integer = 0 To RegisterMicrosoftVisualStudio.ds.Tables("ExistingInvoiceRecords").Rows.Count - 1
                        DataGridView1.Rows.Add()
                        ' SN is renumbered from 1 instead of being copied from SLNO.
                        DataGridView1.Item("SN", j).Value = j + 1
                        DataGridView1.Item("AutoVat", j).Value = .Rows(i)("AutoVat")
                        DataGridView1.Item("AutoBatch", j).Value = .Rows(i)("AutoBatch")
                        DataGridView1.Item("ProductCode", j).Value = .Rows(i)("PRODUCT_CODE")
                        DataGridView1.Item("dgvProductName", j).Value = .Rows(i)("PRODUCT_NAME")
                        DataGridView1.Item("UnitSalePrice", j).Value = .Rows(i)("UnitSalePrice")
                        DataGridView1.Item("Qty", j).Value = .Rows(i)("QUANTITY")
                        ' Val turns the price into a Double; text with no leading number gives 0.
                        DataGridView1.Item("UnitPrice", j).Value = Val(.Rows(i)("PRICE"))
                        DataGridView1.Item("UnitVAT", j).Value = .Rows(i)("VAT")
                        DataGridView1.Item("Stock", j).Value = .Rows(i)("STOCK")
                        DataGridView1.Item("Batch", j).Value = .Rows(i)("BATCH")
                        ' The expiry value is converted to a date and shown as day/month/year
                        ' text.
                        DataGridView1.Item("ExpireDate", j).Value = Format(CDate(.Rows(i)("ExpireDate")), "dd/MM/yyyy").ToString
                        j = j + 1
                    Next
                    ' Setting this box raises its TextChanged, which runs VATModified and writes a
                    ' derived net amount. The stored modified net is assigned on the next line, so
                    ' it is the value that remains.
                    TextBoxTotalVATModified.Text = .Rows(0)("TotalVATModified")
                    TextBoxNetInvoiceAmountModified.Text = .Rows(0)("NetInvoiceAmountModified")
                End With
            Else
                '/////////////////////Draft
                RegisterMicrosoftVisualStudio.SqlText = "select coalesce(UnitSalePrice,0) as UnitSalePrice, coalesce(AutoVat,0) as AutoVat, coalesce(AutoBatch,0) as AutoBatch,SLNO,srm.[RECEIVE_DATE],[ORDER_REF_NUMBER],InvoiceType,[GRN],coalesce(TotalChallanCash,0) as TotalChallanCash,coalesce(MasterInvoiceNo,'') as MasterInvoiceNo,[RECEIVED_BY],[REMARKS],[ENTRY_BY],[ENTRY_ON],[TotalTradePrice],[TotalSalePrice],[TotalVAT],[LessDiscountAmount],[NetInvoiceAmount],[AdjustmentAmount],[TotalVATModified],[NetInvoiceAmountModified],[PRODUCT_CODE],[QUANTITY],PRICE,VAT,coalesce(BATCH,'') as BATCH, coalesce(ExpireDate,'') as ExpireDate, " & _
                                            "(SELECT PRODUCT_NAME from PRODUCT where PRODUCT.PRODUCT_CODE=sr.PRODUCT_CODE) as PRODUCT_NAME, " & _
                                            "(SELECT PRODUCT_STOCK_IN_HAND from PRODUCT where PRODUCT.PRODUCT_CODE=sr.PRODUCT_CODE) as STOCK " & _
                                            "from STOCK_IN_PRODUCT_RECEIVE_MASTER_DRAFT as srm inner join STOCK_IN_PRODUCT_RECEIVE_DRAFT as sr on srm.CHALLAN_NUMBER=sr.CHALLAN_NUMBER and srm.Supplier=sr.Supplier where srm.CHALLAN_NUMBER='" & Replace(TextBoxInvoiceNumber.Text, "'", "''") & "' and srm.SUPPLIER='" & Replace(suppliercode, "'", "''") & "' order by cast(SLNO as int)"
                ' This is the same query against the _DRAFT tables, filled into its own named
                ' table so the final-table result is not overwritten.
                RegisterMicrosoftVisualStudio.cmd = New OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
                RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
                If Not RegisterMicrosoftVisualStudio.ds.Tables("ExistingInvoiceRecordsDraft") Is Nothing Then RegisterMicrosoftVisualStudio.ds.Tables("ExistingInvoiceRecordsDraft").Clear()
                RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "ExistingInvoiceRecordsDraft")
                With RegisterMicrosoftVisualStudio.ds.Tables("ExistingInvoiceRecordsDraft")
                    ' With no draft rows either, the method ends here and LabelSaveAs stays empty.
                    If .Rows.Count = 0 Then Exit Sub
                    LabelSaveAs.Text = "Draft"
                    TextBoxOrderNo.Text = .Rows(0)("ORDER_REF_NUMBER")
                    ComboBoxInvoiceType.Text = .Rows(0)("InvoiceType")
                    TextBoxGRN.Text = .Rows(0)("GRN")
                    TextBoxChallanCashReceive.Text = .Rows(0)("TotalChallanCash")
                    DateTimePickerDeliveryDate.Value = .Rows(0)("RECEIVE_DATE")
                    TextBoxRemarks.Text = .Rows(0)("REMARKS")
                    TextBoxReceivedBy.Text = .Rows(0)("RECEIVED_BY")
                    TextBoxTotalTradePrice.Text = .Rows(0)("TotalTradePrice")
                    TextBoxTotalSalePrice.Text = .Rows(0)("TotalSalePrice")
                    TextBoxTotalVAT.Text = .Rows(0)("TotalVAT")
                    TextBoxLessDiscountAmount.Text = .Rows(0)("LessDiscountAmount")
                    TextBoxAdjustmentAmount.Text = .Rows(0)("AdjustmentAmount")
                    TextBoxMasterInvoiceNo.Text = .Rows(0)("MasterInvoiceNo")
                    Dim j As Integer = 0
                    For i As Integer = 0 To RegisterMicrosoftVisualStudio.ds.Tables("ExistingInvoiceRecordsDraft").Rows.Count - 1
                        DataGridView1.Rows.Add()
                        DataGridView1.Item("SN", j).Value = j + 1
                        DataGridView1.Item("AutoVat", j).Value = .Rows(i)("AutoVat")
                        DataGridView1.Item("AutoBatch", j).Value = .Rows(i)("AutoBatch")
                        DataGridView1.Item("ProductCode", j).Value = .Rows(i)("PRODUCT_CODE")
                        DataGridView1.Item("dgvProductName", j).Value = .Rows(i)("PRODUCT_NAME")
                        DataGridView1.Item("Qty", j).Value = .Rows(i)("QUANTITY")
                        DataGridView1.Item("UnitPrice", j).Value = Val(.Rows(i)("PRICE"))
                        DataGridView1.Item("UnitSalePrice", j).Value = .Rows(i)("UnitSalePrice")
                        DataGridView1.Item("UnitVAT", j).Value = .Rows(i)("VAT")
                        DataGridView1.Item("Stock", j).Value = .Rows(i)("STOCK")
                        DataGridView1.Item("Batch", j).Value = .Rows(i)("BATCH")
                        DataGridView1.Item("ExpireDate", j).Value = Format(CDate(.Rows(i)("ExpireDate")), "dd/MM/yyyy").ToString
                        j = j + 1
                    Next
                    TextBoxTotalVATModified.Text = .Rows(0)("TotalVATModified")
                    TextBoxNetInvoiceAmountModified.Text = .Rows(0)("NetInvoiceAmountModified")
                End With
            End If

        Catch ex As Exception
            ' Any failure, such as a header value that cannot convert to text or a date, stops
            ' filling at that point and is reported with RegisterMicrosoftVisualStudio.mazedatech
            ' as the caption.
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.mazedatech)
        End Try
    End Sub

    ''' <summary>
    ''' A supplier must be chosen first. The search lists only invoices in the final master table
    ''' for that supplier; drafts do not appear.
    ''' </summary>
    Private Sub ButtonInvoiceNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonInvoiceNumber.Click
        Dim dform As New FormGeneralSearch
        RegisterMicrosoftVisualStudio.gSearchValue = ""
        If ComboBoxSupplier.Text = "" Then
            MessageBox.Show("Select supplier.", RegisterMicrosoftVisualStudio.mazedatech)
        Else
            ' Receive_Date is converted with style 103, which gives dd/mm/yyyy text.
            dform.PassQuery("select Challan_Number as [Invoice Number], (select PARTY_NAME from Party where Party.PARTY_CODE=STOCK_IN_PRODUCT_RECEIVE_MASTER.Supplier) as [Supplier Name], convert(varchar(30),Receive_Date,103) as [Receive Date] , TotalTradePrice, TotalVat, LessDiscountAmount, NetInvoiceAmount, Entry_On from STOCK_IN_PRODUCT_RECEIVE_MASTER Where SUPPLIER=(select PARTY_CODE from Party where PARTY_NAME=N'" & Replace(ComboBoxSupplier.Text, "'", "''") & "')")
        End If

    End Sub

    ''' <summary>
    ''' After a deletion, this renumbers SN and re-adds the line totals. The loop stops at Count -
    ''' 2, which skips the last grid row (the new-row placeholder when adding is allowed). It reuses
    ''' the stored discount and adjustment amounts instead of rereading their boxes. Example: lines
    ''' of 100 and 50 with VAT 15 and 7.5 and a discount of 10 give a net of 150 + 22.5 - 10 =
    ''' 162.5.
    ''' </summary>
    Private Sub DataGridView1_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        Try
            Dim Rows As Integer
            TotalTradePrice = 0
            TotalInventorySalePrice = 0
            TotalVAT = 0
            With DataGridView1
                Try
                    For Rows = 0 To .Rows.Count - 2
                        ' Keeps SN a gap-free 1..n sequence once a row has been removed.
                        DataGridView1.Item("SN", Rows).Value = Rows + 1
                        TotalTradePrice = TotalTradePrice + Val(.Item("TotalPrice", Rows).Value)
                        TotalInventorySalePrice = TotalInventorySalePrice + Val(.Item("TotalSalePrice", Rows).Value)
                        TotalVAT = TotalVAT + Val(.Item("UnitVAT", Rows).Value)
                    Next
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
            NetInvoiceAmount = TotalTradePrice + TotalVAT - LessDiscountAmount
            TotalOutstandingAmount = PreviousOutstandingAmount + NetInvoiceAmount - AdjustmentAmount
            showCurrentState()
        Catch ex As Exception
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.mazedatech)
        End Try
    End Sub

    Private Sub TextBoxTotalVATModified_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxTotalVATModified.TextChanged
        VATModified()
    End Sub

    Private Sub VATModified()
        ' Takes the computed VAT out of the net and puts the typed VAT in. Example: net 162.5,
        ' TotalVAT 22.5 and a typed 20 give "160.00". N2 adds group separators, so 1234.5 shows as
        ' "1,234.50". The inputs are the form-level fields, not the net box text.
        TextBoxNetInvoiceAmountModified.Text = (NetInvoiceAmount - TotalVAT + Val(TextBoxTotalVATModified.Text)).ToString("N2")
    End Sub

    ''' <summary>
    ''' showCurrentState writes this box on every recalculation, so the modified net follows each
    ''' new total.
    ''' </summary>
    Private Sub TextBoxNetInvoiceAmount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxNetInvoiceAmount.TextChanged
        VATModified()
    End Sub

    ''' <summary>
    ''' Only visibility changes; the modified VAT and net are still recalculated while they are
    ''' hidden.
    ''' </summary>
    Private Sub CheckBoxAlternateVat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxAlternateVat.CheckedChanged
        LabelAlternateVAT.Visible = CheckBoxAlternateVat.Checked
        LabelAlternateNetAmount.Visible = CheckBoxAlternateVat.Checked
        TextBoxTotalVATModified.Visible = CheckBoxAlternateVat.Checked
        TextBoxNetInvoiceAmountModified.Visible = CheckBoxAlternateVat.Checked
    End Sub

    ''' <summary>
    ''' Although named ButtonPrint_Click, this handler is wired to ButtonPrintPreview.
    ''' </summary>
    Private Sub ButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrintPreview.Click
        PrintReport(TextBoxInvoiceNumber.Text, ComboBoxSupplier.Text)
    End Sub

    ''' <summary>
    ''' Takes the invoice number and the supplier name, not the supplier code. The report's
    ''' ReportType comes from LabelSaveAs, so it reflects the record last loaded by
    ''' ShowExistingRecord.
    ''' </summary>
    Public Sub PrintReport(ByVal InvNo As String, ByVal Supplier As String)
        Dim suppliercode As String = RegisterMicrosoftVisualStudio.GetSingleData("Party", "PARTY_CODE", "select top 1 PARTY_CODE from Party where PARTY_NAME=N'" & Replace(Supplier, "'", "''") & "'")
        ' The stored procedure receives the invoice number, a fixed date-time literal, 0, the
        ' resolved supplier code and a report-kind string.
        RegisterMicrosoftVisualStudio.SqlText = "exec [SpInventoryBillPrint] '" & Replace(InvNo, "'", "''") & "','2/23/2016 9:25:48 AM',0,'" & Replace(suppliercode, "'", "''") & "','InventoryStockReceiveAndReturn'"
        Me.Cursor = Cursors.WaitCursor

        Try
            RegisterMicrosoftVisualStudio.cmd = New OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
            RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
            ' Constraint checking on the shared DataSet is switched off here and is not switched
            ' back on in this method, so later fills into it also run unchecked.
            RegisterMicrosoftVisualStudio.ds.EnforceConstraints = False
            If Not RegisterMicrosoftVisualStudio.ds.Tables("StockInReport") Is Nothing Then RegisterMicrosoftVisualStudio.ds.Tables("StockInReport").Clear()
            RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "StockInReport")
            ' The party return lines for the same challan, each with its product display name,
            ' supply the PartyReturn subreport.
            RegisterMicrosoftVisualStudio.SqlText = "select *,(Select PRODUCT_NAME_DISPLAY from Product p Where p.PRODUCT_CODE=r.PRODUCT_CODE) as ProductName from STOCK_OUT_PRODUCT_PARTY_RETURN r Where CHALLAN_NUMBER='" & Replace(InvNo, "'", "''") & "' and SUPPLIER='" & Replace(Supplier, "'", "''") & "'"
            RegisterMicrosoftVisualStudio.cmd = New OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
            RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
            If Not RegisterMicrosoftVisualStudio.ds.Tables("StockInSubReport") Is Nothing Then RegisterMicrosoftVisualStudio.ds.Tables("StockInSubReport").Clear()
            RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "StockInSubReport")

        Catch ex As Data.OleDb.OleDbException
            ' Exit Sub skips the cursor reset at the end of the method, so the cursor is restored
            ' here. Only OleDb errors are caught by this block.
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Try
            Dim cryRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The report file is loaded from the Reports folder under ResourcePath.
            cryRpt.Load(RegisterMicrosoftVisualStudio.ResourcePath & "\Reports\CrystalReportInventoryStockReceive.rpt")
            cryRpt.SetDataSource(RegisterMicrosoftVisualStudio.ds.Tables("StockInReport"))
            'Passing Datatable to Subreports.
            cryRpt.Subreports("PartyReturn").SetDataSource(RegisterMicrosoftVisualStudio.ds.Tables("StockInSubReport"))

            ' Receives "Final", "Draft" or empty text, depending on the last lookup.
            cryRpt.SetParameterValue("ReportType", LabelSaveAs.Text)

            Dim frmrptviewer As New Report
            frmrptviewer.CrystalReportViewer1.ReportSource = cryRpt
            frmrptviewer.WindowState = FormWindowState.Maximized
            ' The viewer opens as a child of the same MDI parent as this form.
            frmrptviewer.MdiParent = Me.MdiParent
            frmrptviewer.Show()

            ' The main report table is emptied once the viewer is shown. The subreport table stays
            ' until the next print clears it.
            RegisterMicrosoftVisualStudio.ds.Tables("StockInReport").Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Focusing the grid without a supplier or an invoice number sends focus back to the missing
    ''' field and shows a prompt.
    ''' </summary>
    Private Sub DataGridView1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.GotFocus
        If ComboBoxSupplier.Text = "" Then
            ComboBoxSupplier.Focus()
            MessageBox.Show("Provide Supplier Name.")
        ElseIf TextBoxInvoiceNumber.Text = "" Then
            TextBoxInvoiceNumber.Focus()
            MessageBox.Show("Provide Invoice Number.")
        End If
    End Sub


    ''' <summary>
    ''' Works out each line and the invoice totals from the grid: net trade price = quantity ×
    ''' unit price, sale total = quantity × unit sale price, and the line VAT from its percent
    ''' (the form's VAT percent when Auto VAT is ticked, else the item's own; a line with neither
    ''' keeps the VAT typed in). The sums, discount and adjustment go into the form-level amounts
    ''' that the save uses, and the totals are shown.
    ''' </summary>
    Private Sub VatModification()
        ' The three sums are reset so that each call totals the grid from scratch.
        TotalTradePrice = 0 : TotalVAT = 0 : TotalInventorySalePrice = 0
        With DataGridView1
            For i As Integer = 0 To .Rows.Count - 1
                ' The new-row placeholder has no values and is left out of the totals.
                If .Rows(i).IsNewRow Then Continue For
                .Item("TotalPrice", i).Value = Val(.Item("Qty", i).Value) * Val(.Item("UnitPrice", i).Value)
                .Item("TotalSalePrice", i).Value = Val(.Item("Qty", i).Value) * Val(.Item("UnitSalePrice", i).Value)
                ' With Auto VAT ticked, the form's percent overwrites every line's percent.
                If CheckBoxAutoVatP.Checked Then .Item("UnitVATP", i).Value = Val(TextBoxVATPercent.Text)
                ' Line VAT is recomputed only when Auto VAT is ticked or the line has a positive
                ' percent. Example: qty 4 at unit price 25 gives a total of 100, and 15% of that
                ' gives a VAT of 15.00. A line with 0% while Auto VAT is off keeps its typed VAT.
                If CheckBoxAutoVatP.Checked OrElse Val(.Item("UnitVATP", i).Value) > 0 Then .Item("UnitVAT", i).Value = Math.Round(.Item("TotalPrice", i).Value * Val(.Item("UnitVATP", i).Value) / 100, 2)
                TotalTradePrice += .Item("TotalPrice", i).Value
                TotalVAT += Val(.Item("UnitVAT", i).Value)
                TotalInventorySalePrice += .Item("TotalSalePrice", i).Value
            Next
        End With
        ' Commas are stripped because Val stops at the first comma: "1,250" would otherwise read
        ' as 1.
        LessDiscountAmount = Val(TextBoxLessDiscountAmount.Text.Replace(",", ""))
        AdjustmentAmount = Val(TextBoxAdjustmentAmount.Text.Replace(",", ""))
        NetInvoiceAmount = TotalTradePrice + TotalVAT - LessDiscountAmount
        ' The outstanding amount adds this invoice's net to the previous balance and subtracts the
        ' adjustment.
        TotalOutstandingAmount = PreviousOutstandingAmount + NetInvoiceAmount - AdjustmentAmount
        showCurrentState()
    End Sub

    ''' <summary>
    ''' Shows the totals, whole numbers when Rounding is ticked, as scm_ItemReceive does.
    ''' </summary>
    Private Sub showCurrentState()
        ' Math.Round uses round-half-to-even, so with Rounding ticked a total of 22.5 shows as 22
        ' and 23.5 shows as 24.
        Dim Digits As Integer = If(CheckBoxRounding.Checked, 0, 2)
        TextBoxTotalTradePrice.Text = Math.Round(TotalTradePrice, Digits)
        ' The sale total and plain VAT are shown unrounded; only the trade total, modified VAT and
        ' net follow Digits.
        TextBoxTotalSalePrice.Text = TotalInventorySalePrice
        TextBoxTotalVAT.Text = TotalVAT
        ' Writing this box raises its TextChanged, which runs VATModified; any VAT typed there
        ' earlier is replaced by the computed total.
        TextBoxTotalVATModified.Text = Math.Round(TotalVAT, Digits)
        TextBoxNetInvoiceAmount.Text = Math.Round(NetInvoiceAmount, Digits)
    End Sub
End Class
