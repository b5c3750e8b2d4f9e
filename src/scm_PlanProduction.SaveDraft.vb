Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class scm_PlanProduction
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the form as a draft, either under a new plan number or over the existing draft of the
    ''' shown number. It refuses when scm_Planning already has that number. A new draft gets a
    ''' header insert. An existing draft has its style, item and summary rows deleted and its header
    ''' updated. In both cases the rows are then inserted again from the grids, all in one batch
    ''' under one transaction. On success the number is written to TextBoxPlanNumber, which reloads
    ''' the draft.
    ''' </summary>
    Private Sub ButtonSaveDraft_Click(sender As Object, e As EventArgs) Handles ButtonSaveDraft.Click
        Dim retResults As Integer
        Dim InsSql As String
        Dim InsSqlItems As String
        Dim InsSqlItemsDepartment As String
        Dim InsSqlItemsSummary As String
        ' A local command, separate from the form-level cmd that setStyleItems and
        ' ShowExistingRecord reuse. Its starting SqlText is replaced before execution.
        Dim cmd As New OleDbCommand(SqlText, Conn)

        Dim EntryDate As String = ""

        InsSqlItems = ""
        InsSqlItemsDepartment = ""
        InsSqlItemsSummary = ""
        Dim DraftEntryOn As String = Now.ToString("yyyy-MM-dd HH:mm:ss.fff")


        ' The same filling as the final save: empty department cells of each style get the style's
        ' items before anything is validated or saved.
        For K As Integer = 0 To DataGridView1.Rows.Count - 1
            setStyleItems(DataGridView1.Item("StyleNo", K).Value)
        Next


        SingleQuoteReplace(Me)

        '************************************
        ' VALIDDATION OF DATAS
        '************************************
        If NotValidData() Then Exit Sub

        ' A plan already in the final tables cannot go back to draft. Its EntryOn is read only to
        ' test that the row exists.
        EntryDate = GetSingleData("scm_Planning", "EntryOn", "select convert(varchar(30),EntryOn,121) as EntryOn from scm_Planning WHERE PlanNo='" & TextBoxPlanNumber.Text.Trim & "'")


        If EntryDate <> "" Then
            MessageBox.Show("This invoice already saved. It can not be saved as draft.", belnelor)
            Exit Sub
        End If


        ' With a blank number, EntryDate is still "" from the check above, so the insert branch
        ' runs.
        If TextBoxPlanNumber.Text.Trim <> "" Then
            EntryDate = GetSingleData("scm_Planning_Draft", "EntryOn", "select convert(varchar(30),EntryOn,121) as EntryOn from scm_Planning_Draft WHERE PlanNo='" & TextBoxPlanNumber.Text.Trim & "'")
        End If
        Dim PlanNo As String
        ' A fresh number is computed in both branches, and the update branch replaces it with the
        ' shown number. getPlanNo counts this year's final and draft rows together, so a new draft
        ' takes the next number after both.
        PlanNo = getPlanNo()
        ' There is no draft with this number, or no number at all, so a new draft header is
        ' inserted.
        If EntryDate = "" Then

            '*****************************************************
            'INSERT NEW CASE
            '**********************************************************

            InsSql = "INSERT INTO scm_Planning_Draft ([PlanNo],[PlanningAt],[BuyerName],[FileNo],[ShipmentDate],[OrderNumber],[PreparedBy],[PreparedByDesignation],[ApprovedBy],[ApprovedByDesignation],[CheckedBy],[CheckedByDesignation],[Remarks],[EntryBy],[Currency],[ProductionNo]) VALUES ('" & PlanNo & "','" & TextBoxPlanningAt.Text & "','" & ComboBoxBuyer.Text & "','" & TextBoxFileNo.Text & "','" & DateTimePickerShipment.Value.Date & "','" & TextBoxOrderNo.Text & "','" & TextBoxPreparedBy.Text & "','" & TextBoxPreparedByDesignation.Text & "','" & TextBoxApprovedBy.Text & "','" & TextBoxApprovedByDesignation.Text & "','" & TextBoxCheckedBy.Text & "','" & TextBoxCheckedByDesignation.Text & "','" & TextBoxRemarks.Text & "','" & UserName & "','" & ComboBoxCurrency.Text & "','" & TextBoxProductionNo.Text & "');"

            ' Only the new-row placeholder is present, so there are no styles to save.
            If DataGridView1.Rows.Count < 2 Then
                MessageBox.Show("Select Styles")
                Exit Sub

            End If

            If MessageBox.Show("Are you sure to save as Draft? Next time you can edit.", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            Dim selectedRowIndex As Integer
            ' Count - 2 leaves out the new-row placeholder. SN is the grid position plus one.
            For selectedRowIndex = 0 To DataGridView1.Rows.Count - 2

                InsSqlItems = InsSqlItems & "INSERT INTO [scm_PlanningStyles_Draft]([PlanNo],[ProductCode],[StyleNo],[BuyerProposedDeliveryDate],[QTY],[FinishedGoodStock],[ProductionQuantity],[FactoryProposedDeliveryDate],[CTN],[PONo],[CBM],[PackingLength],[PackingHeight],[PackingWidth],[GrossWeight],[NetWeight],[RefNo],[SN]) VALUES('" & PlanNo & "','" & EscapeQuotes(DataGridView1.Item("dgvProductCode", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("StyleNo", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("BuyerProposedDeliveryDate", selectedRowIndex).Value) & "','" & Val(DataGridView1.Item("Qty", selectedRowIndex).Value) & "','" & Val(DataGridView1.Item("FinishedGoodStock", selectedRowIndex).Value) & "','" & Val(DataGridView1.Item("ProductionQuantity", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("FactoryProposedDeliveryDate", selectedRowIndex).Value) & "','" & Val(DataGridView1.Item("CTN", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("PONo", selectedRowIndex).Value) & "','" & Val(DataGridView1.Item("CBM", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("PackingLength", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("PackingHeight", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("PackingWidth", selectedRowIndex).Value) & "','" & Val(DataGridView1.Item("GrossWeight", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("NetWeight", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("RefNo", selectedRowIndex).Value) & "','" & selectedRowIndex + 1 & "');"

                'DEPARTMENT 1
                Dim CuttingRowsArray() As String = DataGridView1.Item("CuttingItems", selectedRowIndex).Value.ToString().Split(Chr(13))

                For cuttingRowIndex = 0 To UBound(CuttingRowsArray) - 1
                    ' Lines with a blank item name are skipped, including the "#######"
                    ' placeholder. Each line must have eight '#'-separated fields for the reads
                    ' below.
                    If CuttingRowsArray(cuttingRowIndex).Split("#")(1) <> "" Then
                        ' NeedQty is recomputed as production required (field 7) minus stock
                        ' (field 4) instead of taken from field 5: with 200 and 30 it stores 170.
                        ' For lines built by setStyleItems this equals field 5. TotalRequired
                        ' comes from field 6, and SN from the line's position in the cell.
                        InsSqlItemsDepartment = InsSqlItemsDepartment & "INSERT INTO [scm_PlanningItems_Draft]([PlanNo],[ProductCode],[StyleNo],[BuyerProposedDeliveryDate],[DepartmentName],[ItemName],[OrderQty],[ProductionQty],[StockQty],[NeedQty],[TotalRequired],[ProductionRequired],[SN]) VALUES('" & PlanNo & "','" & EscapeQuotes(DataGridView1.Item("dgvProductCode", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("StyleNo", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("BuyerProposedDeliveryDate", selectedRowIndex).Value) & "','" & "Department 1" & "','" & EscapeQuotes(CuttingRowsArray(cuttingRowIndex).Split("#")(1)) & "','" & EscapeQuotes(CuttingRowsArray(cuttingRowIndex).Split("#")(2)) & "','" & EscapeQuotes(CuttingRowsArray(cuttingRowIndex).Split("#")(3)) & "','" & EscapeQuotes(CuttingRowsArray(cuttingRowIndex).Split("#")(4)) & "','" & Val(CuttingRowsArray(cuttingRowIndex).Split("#")(7)) - Val(CuttingRowsArray(cuttingRowIndex).Split("#")(4)) & "','" & EscapeQuotes(CuttingRowsArray(cuttingRowIndex).Split("#")(6)) & "','" & EscapeQuotes(CuttingRowsArray(cuttingRowIndex).Split("#")(7)) & "','" & cuttingRowIndex + 1 & "');"
                    End If
                Next

                'DEPARTMENT 2
                Dim SwingRowsArray() As String = DataGridView1.Item("SwingItems", selectedRowIndex).Value.ToString().Split(Chr(13))

                ' Swing cell, same per-line rules, stored under Department 2.
                For swingRowIndex = 0 To UBound(SwingRowsArray) - 1
                    If SwingRowsArray(swingRowIndex).Split("#")(1) <> "" Then
                        InsSqlItemsDepartment = InsSqlItemsDepartment & "INSERT INTO [scm_PlanningItems_Draft]([PlanNo],[ProductCode],[StyleNo],[BuyerProposedDeliveryDate],[DepartmentName],[ItemName],[OrderQty],[ProductionQty],[StockQty],[NeedQty],[TotalRequired],[ProductionRequired],[SN]) VALUES('" & PlanNo & "','" & EscapeQuotes(DataGridView1.Item("dgvProductCode", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("StyleNo", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("BuyerProposedDeliveryDate", selectedRowIndex).Value) & "','" & "Department 2" & "','" & EscapeQuotes(SwingRowsArray(swingRowIndex).Split("#")(1)) & "','" & EscapeQuotes(SwingRowsArray(swingRowIndex).Split("#")(2)) & "','" & EscapeQuotes(SwingRowsArray(swingRowIndex).Split("#")(3)) & "','" & EscapeQuotes(SwingRowsArray(swingRowIndex).Split("#")(4)) & "','" & Val(SwingRowsArray(swingRowIndex).Split("#")(7)) - Val(SwingRowsArray(swingRowIndex).Split("#")(4)) & "','" & EscapeQuotes(SwingRowsArray(swingRowIndex).Split("#")(6)) & "','" & EscapeQuotes(SwingRowsArray(swingRowIndex).Split("#")(7)) & "','" & swingRowIndex + 1 & "');"
                    End If
                Next

                'DEPARTMENT 3
                Dim FinishingRowsArray() As String = DataGridView1.Item("FinishingItems", selectedRowIndex).Value.ToString().Split(Chr(13))

                ' Finishing cell, same per-line rules, stored under Department 3.
                For finishingRowIndex = 0 To UBound(FinishingRowsArray) - 1
                    If FinishingRowsArray(finishingRowIndex).Split("#")(1) <> "" Then
                        InsSqlItemsDepartment = InsSqlItemsDepartment & "INSERT INTO [scm_PlanningItems_Draft]([PlanNo],[ProductCode],[StyleNo],[BuyerProposedDeliveryDate],[DepartmentName],[ItemName],[OrderQty],[ProductionQty],[StockQty],[NeedQty],[TotalRequired],[ProductionRequired],[SN]) VALUES('" & PlanNo & "','" & EscapeQuotes(DataGridView1.Item("dgvProductCode", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("StyleNo", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("BuyerProposedDeliveryDate", selectedRowIndex).Value) & "','" & "Department 3" & "','" & EscapeQuotes(FinishingRowsArray(finishingRowIndex).Split("#")(1)) & "','" & EscapeQuotes(FinishingRowsArray(finishingRowIndex).Split("#")(2)) & "','" & EscapeQuotes(FinishingRowsArray(finishingRowIndex).Split("#")(3)) & "','" & EscapeQuotes(FinishingRowsArray(finishingRowIndex).Split("#")(4)) & "','" & Val(FinishingRowsArray(finishingRowIndex).Split("#")(7)) - Val(FinishingRowsArray(finishingRowIndex).Split("#")(4)) & "','" & EscapeQuotes(FinishingRowsArray(finishingRowIndex).Split("#")(6)) & "','" & EscapeQuotes(FinishingRowsArray(finishingRowIndex).Split("#")(7)) & "','" & finishingRowIndex + 1 & "');"
                    End If
                Next
            Next

            'CUTTING SUMMARY
            For cuttingSummaryRowindex = 0 To DataGridViewCuttingSummary.Rows.Count - 1

                ' Summary rows carry the same department strings as the items. Quantities go
                ' through Val, so non-numeric text becomes 0.
                InsSqlItemsSummary = InsSqlItemsSummary & "Insert Into [scm_PlanningItemSummary_Draft]([PlanNo],[DepartmentName],[ItemName],[StockQty],[NeedQty],[RequiredProd]) Values ('" & PlanNo & "','Department 1','" & EscapeQuotes(DataGridViewCuttingSummary.Item("CuttingItemSummary", cuttingSummaryRowindex).Value) & "','" & Val(DataGridViewCuttingSummary.Item("CuttingStockSummary", cuttingSummaryRowindex).Value) & "','" & Val(DataGridViewCuttingSummary.Item("CuttingNeedSummary", cuttingSummaryRowindex).Value) & "','" & Val(DataGridViewCuttingSummary.Item("ProductionRequiredCuttingSummary", cuttingSummaryRowindex).Value) & "');"
            Next

            'SWING SUMMARY
            For swingSummaryRowindex = 0 To DataGridViewSwingSummary.Rows.Count - 1

                InsSqlItemsSummary = InsSqlItemsSummary & "Insert Into [scm_PlanningItemSummary_Draft]([PlanNo],[DepartmentName],[ItemName],[StockQty],[NeedQty],[RequiredProd]) Values ('" & PlanNo & "','Department 2','" & EscapeQuotes(DataGridViewSwingSummary.Item("SwingItemSummary", swingSummaryRowindex).Value) & "','" & Val(DataGridViewSwingSummary.Item("SwingStockSummary", swingSummaryRowindex).Value) & "','" & Val(DataGridViewSwingSummary.Item("SwingNeedSummary", swingSummaryRowindex).Value) & "','" & Val(DataGridViewSwingSummary.Item("ProductionRequiredSwingSummary", swingSummaryRowindex).Value) & "');"
            Next

            'FINISHING SUMMARY
            For finishingSummaryRowindex = 0 To DataGridViewFinishingSummary.Rows.Count - 1

                InsSqlItemsSummary = InsSqlItemsSummary & "Insert Into [scm_PlanningItemSummary_Draft]([PlanNo],[DepartmentName],[ItemName],[StockQty],[NeedQty],[RequiredProd]) Values ('" & PlanNo & "','Department 3','" & EscapeQuotes(DataGridViewFinishingSummary.Item("FinishingItemSummary", finishingSummaryRowindex).Value) & "','" & Val(DataGridViewFinishingSummary.Item("FinishingStockSummary", finishingSummaryRowindex).Value) & "','" & Val(DataGridViewFinishingSummary.Item("FinishingNeedSummary", finishingSummaryRowindex).Value) & "','" & Val(DataGridViewFinishingSummary.Item("ProductionRequiredFinishingSummary", finishingSummaryRowindex).Value) & "');"
            Next


        Else
            '*****************************************************
            ' UPDATE PROCESS
            '***************************************************
            If MessageBox.Show("Do you want to edit the draft?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            ' For an existing draft, the shown number is kept, untrimmed, in place of the one from
            ' getPlanNo.
            PlanNo = TextBoxPlanNumber.Text

            ' The child rows are replaced wholesale: deleted here and inserted again below. The
            ' header row is updated in place, so its EntryOn stays, and both the final save's
            ' draft check and getPlanNo's year filter read that EntryOn.
            InsSql = "Delete from [scm_PlanningStyles_Draft] where PlanNo='" & PlanNo & "'; Delete from [scm_PlanningItems_Draft] where PlanNo='" & PlanNo & "'; Delete from scm_PlanningItemSummary_Draft where PlanNo='" & PlanNo & "';"

            ' EntryBy becomes the user who saved last. PlanNo itself is left unchanged.
            InsSql = InsSql & "UPDATE scm_Planning_Draft SET [PlanningAt]='" & TextBoxPlanningAt.Text & "',[BuyerName]='" & ComboBoxBuyer.Text & "',[FileNo]='" & TextBoxFileNo.Text & "',[ShipmentDate]='" & DateTimePickerShipment.Value.Date & "',[OrderNumber]='" & TextBoxOrderNo.Text & "',[ProductionNo]='" & TextBoxProductionNo.Text & "',[PreparedBy]='" & TextBoxPreparedBy.Text & "',[PreparedByDesignation]='" & TextBoxPreparedByDesignation.Text & "',ApprovedBy='" & TextBoxApprovedBy.Text & "',ApprovedByDesignation='" & TextBoxApprovedByDesignation.Text & "',[CheckedBy]='" & TextBoxCheckedBy.Text & "',[CheckedByDesignation]='" & TextBoxCheckedByDesignation.Text & "',Remarks='" & TextBoxRemarks.Text & "',[EntryBy]='" & UserName & "',[Currency]='" & ComboBoxCurrency.Text & "' WHERE [PlanNo]='" & PlanNo & "';"


            Dim selectedRowIndex As Integer
            ' Rebuilds styles, items and summaries exactly as the insert branch does, under the
            ' kept number.
            For selectedRowIndex = 0 To DataGridView1.Rows.Count - 2

                InsSqlItems = InsSqlItems & "INSERT INTO [scm_PlanningStyles_Draft]([PlanNo],[ProductCode],[StyleNo],[BuyerProposedDeliveryDate],[QTY],[FinishedGoodStock],[ProductionQuantity],[FactoryProposedDeliveryDate],[CTN],[PONo],[CBM],[PackingLength],[PackingHeight],[PackingWidth],[GrossWeight],[NetWeight],[RefNo],[SN]) VALUES('" & PlanNo & "','" & EscapeQuotes(DataGridView1.Item("dgvProductCode", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("StyleNo", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("BuyerProposedDeliveryDate", selectedRowIndex).Value) & "','" & Val(DataGridView1.Item("Qty", selectedRowIndex).Value) & "','" & Val(DataGridView1.Item("FinishedGoodStock", selectedRowIndex).Value) & "','" & Val(DataGridView1.Item("ProductionQuantity", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("FactoryProposedDeliveryDate", selectedRowIndex).Value) & "','" & Val(DataGridView1.Item("CTN", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("PONo", selectedRowIndex).Value) & "','" & Val(DataGridView1.Item("CBM", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("PackingLength", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("PackingHeight", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("PackingWidth", selectedRowIndex).Value) & "','" & Val(DataGridView1.Item("GrossWeight", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("NetWeight", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("RefNo", selectedRowIndex).Value) & "','" & selectedRowIndex + 1 & "');"

                'DEPARTMENT 1
                Dim RowsArray() As String = DataGridView1.Item("CuttingItems", selectedRowIndex).Value.ToString().Split(Chr(13))

                ' Same per-line rules as the insert branch: carriage-return split, last piece
                ' skipped, blank names skipped, and NeedQty recomputed from fields 7 and 4.
                For rowIndex = 0 To UBound(RowsArray) - 1
                    If RowsArray(rowIndex).Split("#")(1) <> "" Then
                        InsSqlItemsDepartment = InsSqlItemsDepartment & "INSERT INTO [scm_PlanningItems_Draft]([PlanNo],[ProductCode],[StyleNo],[BuyerProposedDeliveryDate],[DepartmentName],[ItemName],[OrderQty],[ProductionQty],[StockQty],[NeedQty],[TotalRequired],[ProductionRequired],[SN]) VALUES('" & PlanNo & "','" & EscapeQuotes(DataGridView1.Item("dgvProductCode", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("StyleNo", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("BuyerProposedDeliveryDate", selectedRowIndex).Value) & "','" & "Department 1" & "','" & EscapeQuotes(RowsArray(rowIndex).Split("#")(1)) & "','" & EscapeQuotes(RowsArray(rowIndex).Split("#")(2)) & "','" & EscapeQuotes(RowsArray(rowIndex).Split("#")(3)) & "','" & EscapeQuotes(RowsArray(rowIndex).Split("#")(4)) & "','" & Val(RowsArray(rowIndex).Split("#")(7)) - Val(RowsArray(rowIndex).Split("#")(4)) & "','" & EscapeQuotes(RowsArray(rowIndex).Split("#")(6)) & "','" & EscapeQuotes(RowsArray(rowIndex).Split("#")(7)) & "','" & rowIndex + 1 & "');"

                    End If
                Next
                'DEPARTMENT 2
                RowsArray = DataGridView1.Item("SwingItems", selectedRowIndex).Value.ToString().Split(Chr(13))

                ' Swing cell under Department 2, same rules.
                For rowIndex = 0 To UBound(RowsArray) - 1
                    If RowsArray(rowIndex).Split("#")(1) <> "" Then
                        InsSqlItemsDepartment = InsSqlItemsDepartment & "INSERT INTO [scm_PlanningItems_Draft]([PlanNo],[ProductCode],[StyleNo],[BuyerProposedDeliveryDate],[DepartmentName],[ItemName],[OrderQty],[ProductionQty],[StockQty],[NeedQty],[TotalRequired],[ProductionRequired],[SN]) VALUES('" & PlanNo & "','" & EscapeQuotes(DataGridView1.Item("dgvProductCode", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("StyleNo", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("BuyerProposedDeliveryDate", selectedRowIndex).Value) & "','" & "Department 2" & "','" & EscapeQuotes(RowsArray(rowIndex).Split("#")(1)) & "','" & EscapeQuotes(RowsArray(rowIndex).Split("#")(2)) & "','" & EscapeQuotes(RowsArray(rowIndex).Split("#")(3)) & "','" & EscapeQuotes(RowsArray(rowIndex).Split("#")(4)) & "','" & Val(RowsArray(rowIndex).Split("#")(7)) - Val(RowsArray(rowIndex).Split("#")(4)) & "','" & EscapeQuotes(RowsArray(rowIndex).Split("#")(6)) & "','" & EscapeQuotes(RowsArray(rowIndex).Split("#")(7)) & "','" & rowIndex + 1 & "');"

                    End If
                Next


                'DEPARTMENT 3
                RowsArray = DataGridView1.Item("FinishingItems", selectedRowIndex).Value.ToString().Split(Chr(13))

                ' Finishing cell under Department 3, same rules.
                For rowIndex = 0 To UBound(RowsArray) - 1
                    If RowsArray(rowIndex).Split("#")(1) <> "" Then
                        InsSqlItemsDepartment = InsSqlItemsDepartment & "INSERT INTO [scm_PlanningItems_Draft]([PlanNo],[ProductCode],[StyleNo],[BuyerProposedDeliveryDate],[DepartmentName],[ItemName],[OrderQty],[ProductionQty],[StockQty],[NeedQty],[TotalRequired],[ProductionRequired],[SN]) VALUES('" & PlanNo & "','" & EscapeQuotes(DataGridView1.Item("dgvProductCode", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("StyleNo", selectedRowIndex).Value) & "','" & EscapeQuotes(DataGridView1.Item("BuyerProposedDeliveryDate", selectedRowIndex).Value) & "','" & "Department 3" & "','" & EscapeQuotes(RowsArray(rowIndex).Split("#")(1)) & "','" & EscapeQuotes(RowsArray(rowIndex).Split("#")(2)) & "','" & EscapeQuotes(RowsArray(rowIndex).Split("#")(3)) & "','" & EscapeQuotes(RowsArray(rowIndex).Split("#")(4)) & "','" & Val(RowsArray(rowIndex).Split("#")(7)) - Val(RowsArray(rowIndex).Split("#")(4)) & "','" & EscapeQuotes(RowsArray(rowIndex).Split("#")(6)) & "','" & EscapeQuotes(RowsArray(rowIndex).Split("#")(7)) & "','" & rowIndex + 1 & "');"

                    End If
                Next
            Next

            'CUTTING SUMMARY
            For cuttingSummaryRowindex = 0 To DataGridViewCuttingSummary.Rows.Count - 1

                ' Summary rows for the three departments, rebuilt after the deletes above.
                InsSqlItemsSummary = InsSqlItemsSummary & "Insert Into [scm_PlanningItemSummary_Draft]([PlanNo],[DepartmentName],[ItemName],[StockQty],[NeedQty],[RequiredProd]) Values ('" & PlanNo & "','Department 1','" & EscapeQuotes(DataGridViewCuttingSummary.Item("CuttingItemSummary", cuttingSummaryRowindex).Value) & "','" & Val(DataGridViewCuttingSummary.Item("CuttingStockSummary", cuttingSummaryRowindex).Value) & "','" & Val(DataGridViewCuttingSummary.Item("CuttingNeedSummary", cuttingSummaryRowindex).Value) & "','" & Val(DataGridViewCuttingSummary.Item("ProductionRequiredCuttingSummary", cuttingSummaryRowindex).Value) & "');"
            Next

            'SWING SUMMARY
            For swingSummaryRowindex = 0 To DataGridViewSwingSummary.Rows.Count - 1

                InsSqlItemsSummary = InsSqlItemsSummary & "Insert Into [scm_PlanningItemSummary_Draft]([PlanNo],[DepartmentName],[ItemName],[StockQty],[NeedQty],[RequiredProd]) Values ('" & PlanNo & "','Department 2','" & EscapeQuotes(DataGridViewSwingSummary.Item("SwingItemSummary", swingSummaryRowindex).Value) & "','" & Val(DataGridViewSwingSummary.Item("SwingStockSummary", swingSummaryRowindex).Value) & "','" & Val(DataGridViewSwingSummary.Item("SwingNeedSummary", swingSummaryRowindex).Value) & "','" & Val(DataGridViewSwingSummary.Item("ProductionRequiredSwingSummary", swingSummaryRowindex).Value) & "');"
            Next

            'FINISHING SUMMARY
            For finishingSummaryRowindex = 0 To DataGridViewFinishingSummary.Rows.Count - 1

                InsSqlItemsSummary = InsSqlItemsSummary & "Insert Into [scm_PlanningItemSummary_Draft]([PlanNo],[DepartmentName],[ItemName],[StockQty],[NeedQty],[RequiredProd]) Values ('" & PlanNo & "','Department 3','" & EscapeQuotes(DataGridViewFinishingSummary.Item("FinishingItemSummary", finishingSummaryRowindex).Value) & "','" & Val(DataGridViewFinishingSummary.Item("FinishingStockSummary", finishingSummaryRowindex).Value) & "','" & Val(DataGridViewFinishingSummary.Item("FinishingNeedSummary", finishingSummaryRowindex).Value) & "','" & Val(DataGridViewFinishingSummary.Item("ProductionRequiredFinishingSummary", finishingSummaryRowindex).Value) & "');"
            Next


        End If


        cmd.CommandType = CommandType.Text
        ' The batch runs in this order: the header insert, or the deletes plus the header update,
        ' then styles, items and summaries. The deletes therefore run before the rows they replace
        ' are inserted again.
        cmd.CommandText = InsSql & InsSqlItems & InsSqlItemsDepartment & InsSqlItemsSummary

        '********************************
        'establishing connection 
        '***********************************
        '********************************
        'handle any errors but closing connection
        '************************************
        Try
            ' The whole batch runs on one transaction started on the connection just opened. The
            ' commit comes only after every statement has run.
            Conn.Open()
            cmd.Transaction = Conn.BeginTransaction()

            retResults = cmd.ExecuteNonQuery()
            cmd.Transaction.Commit()

        Catch ex As Exception
            ' On error, the message is shown, the connection is closed and the method returns
            ' before the plan number box is set, so the form keeps what the user entered.
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub

        End Try


        '**************************************
        'close connection
        '**************************************
        Conn.Close()
        ' Reset only when a new plan number is shown below, which reloads its shipment date; an
        ' edited draft stays on the form with its own date.
        If TextBoxPlanNumber.Text <> PlanNo Then DateTimePickerShipment.Value = Now
        ' The label is set before the number changes. When the number does change, the reload
        ' below sets it again from the draft tables.
        LabelSaveAs.Text = "Draft"
        MessageBox.Show("Draft saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        ComboBoxBuyer.Focus()
        ' Setting a different number fires TextBoxPlanNumber_TextChanged, which clears the form
        ' and reloads the draft just saved. For an edited draft the text is unchanged, so nothing
        ' reloads.
        TextBoxPlanNumber.Text = PlanNo

    End Sub

    ''' <summary>
    ''' Same quoting as QuoteLiteral: Nothing becomes "" and each single quote is doubled, so the
    ''' value fits inside a quoted SQL literal.
    ''' </summary>
    Private Shared Function EscapeQuotes(value As Object) As String
        Dim text As String = value & ""
        Return text.Replace("'", "''")
    End Function
End Class
