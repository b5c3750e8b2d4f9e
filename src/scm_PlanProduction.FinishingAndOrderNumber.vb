' Loads the lines of a chosen sales order into DataGridView1 and keeps, for the selected line, a
' grid of finishing items whose quantities come from database lookups. Each finishing row is
' packed into a "#"-separated string stored in that line's FinishingItems cell, and then
' ShowSummary refreshes the matching summary grid. Search buttons open FormGeneralSearch with a
' query and clear the shared gSearchValue first. The picked value is read back and split on "#"
' when the button next gets focus. The shared frmshown flag gates the change handlers: it is 0
' while a bulk load fills cells and is set back to 1 afterwards or when the user clicks an input
' box.
Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class scm_PlanProduction
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Concatenating with "" turns Nothing into an empty string before CStr, so a blank cell gives
    ''' "" and not an error. Each single quote is then doubled so the value can sit inside the
    ''' quoted SQL literals built below; O'Neil becomes O''Neil.
    ''' </summary>
    Private Function QuoteSql(value As Object) As String
        Return CStr("" & value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Recomputes one finishing row, then re-serializes the whole grid into the current order line.
    ''' DataGridView1 must have a current row, because the order and production quantities are read
    ''' from it and not from the finishing grid.
    ''' </summary>
    Private Sub DataGridViewFinishing_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewFinishing.CellValueChanged
        Try
            ' A frmshown of 0 means a load is filling cells, so the lookups below are skipped
            ' until it ends.
            If frmshown = 0 Then Exit Sub
            ' Under VB comparison an empty cell (Nothing) equals "", so a new or cleared row takes
            ' this branch and its derived columns are blanked rather than left stale.
            If DataGridViewFinishing.Item("ItemNameFinishing", e.RowIndex).Value = "" Then
                Me.DataGridViewFinishing.Item("OrderFinishing", e.RowIndex).Value = ""
                Me.DataGridViewFinishing.Item("ProductionFinishing", e.RowIndex).Value = ""
                Me.DataGridViewFinishing.Item("StockFinishing", e.RowIndex).Value = ""
                Me.DataGridViewFinishing.Item("TotalRequiredFinishing", e.RowIndex).Value = ""
                Me.DataGridViewFinishing.Item("ProductionRequiredFinishing", e.RowIndex).Value = ""
            Else
                Me.DataGridViewFinishing.Item("OrderFinishing", e.RowIndex).Value = Val(Me.DataGridView1.Item("Qty", Me.DataGridView1.CurrentRow.Index).Value)
                Me.DataGridViewFinishing.Item("ProductionFinishing", e.RowIndex).Value = Val(Me.DataGridView1.Item("ProductionQuantity", Me.DataGridView1.CurrentRow.Index).Value)
                ' Stock comes from the item master by exact name. Val turns a missing or
                ' non-numeric result into 0, so an unknown item shows zero stock.
                Me.DataGridViewFinishing.Item("StockFinishing", e.RowIndex).Value = Val(RegisterMicrosoftVisualStudio.GetSingleData("scm_items", "ItemStockInHand", "select top 1 ItemStockInHand from scm_items Where ItemName='" & QuoteSql(DataGridViewFinishing.Item("ItemNameFinishing", e.RowIndex).Value) & "'"))
                ' The per-unit RequiredQty for this item within the style shown in LabelStyleNo,
                ' limited to ItemType 'Finish', is multiplied by the order quantity. An order of
                ' 500 with RequiredQty 2 gives 1000.
                Me.DataGridViewFinishing.Item("TotalRequiredFinishing", e.RowIndex).Value = Val(DataGridViewFinishing.Item("OrderFinishing", e.RowIndex).Value) * Val(RegisterMicrosoftVisualStudio.GetSingleData("scm_items", "RequiredQty", "select top 1 RequiredQty from scm_Styles s inner join scm_StyleItems i on s.StyleNo=i.StyleNo Where Item='" & QuoteSql(DataGridViewFinishing.Item("ItemNameFinishing", e.RowIndex).Value) & "' and ItemType='Finish' and s.StyleNo='" & QuoteSql(Me.LabelStyleNo.Text) & "'"))
                ' The same per-unit figure is applied to the production quantity, so production
                ' 300 with RequiredQty 2 gives 600. With no matching style item the lookup gives
                ' Val 0 and the result is 0.
                Me.DataGridViewFinishing.Item("ProductionRequiredFinishing", e.RowIndex).Value = Val(DataGridViewFinishing.Item("ProductionFinishing", e.RowIndex).Value) * Val(RegisterMicrosoftVisualStudio.GetSingleData("scm_items", "RequiredQty", "select top 1 RequiredQty from scm_Styles s inner join scm_StyleItems i on s.StyleNo=i.StyleNo Where Item='" & QuoteSql(DataGridViewFinishing.Item("ItemNameFinishing", e.RowIndex).Value) & "' and ItemType='Finish' and s.StyleNo='" & QuoteSql(Me.LabelStyleNo.Text) & "'"))
            End If
            ' Need is production required minus stock and is computed on both branches, so a
            ' cleared row gets 0 - 0 = 0. With 600 required and 250 in stock it is 350. It goes
            ' negative when stock exceeds the requirement.
            Me.DataGridViewFinishing.Item("NeedFinishing", e.RowIndex).Value = Val(DataGridViewFinishing.Item("ProductionRequiredFinishing", e.RowIndex).Value) - Val(DataGridViewFinishing.Item("StockFinishing", e.RowIndex).Value)

            ' Only edits in column 1 are checked. If any other row holds the same value there, the
            ' row just edited is removed and the earlier one is kept. The removal raises
            ' RowsRemoved, which refreshes the summary.
            If e.ColumnIndex = 1 Then
                For i As Integer = 0 To Me.DataGridViewFinishing.Rows.Count - 1
                    If i <> e.RowIndex And DataGridViewFinishing.Item(1, i).Value = DataGridViewFinishing.Item(1, e.RowIndex).Value Then
                        Me.DataGridViewFinishing.Rows.RemoveAt(e.RowIndex)
                        Exit For
                    End If
                Next
            End If

            ' Each row becomes its first eight cells, each followed by "#", with the row ended by
            ' CrLf. Values A to H give "A#B#C#D#E#F#G#H#". Empty cells contribute nothing between
            ' their separators.
            Dim Items As String = ""
            With Me.DataGridViewFinishing
                For i As Integer = 0 To .Rows.Count - 1
                    Items = Items & .Item(0, i).Value & "#" & .Item(1, i).Value & "#" & .Item(2, i).Value & "#" & .Item(3, i).Value & "#" & .Item(4, i).Value & "#" & .Item(5, i).Value & "#" & .Item(6, i).Value & "#" & .Item(7, i).Value & "#" & vbCrLf
                Next
            End With
            ' The string is stored on the currently selected order line, so each line keeps its
            ' own finishing list. ShowSummary is then given the column name to read.
            Me.DataGridView1.Item("FinishingItems", Me.DataGridView1.CurrentRow.Index).Value = Items
            ShowSummary(DataGridViewFinishingSummary, "FinishingItems")
        Catch ex As Exception
            ' Any failure above is shown in a message box and not rethrown, so a row may be left
            ' partly updated.
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' Header clicks arrive with RowIndex -1 and are ignored. The style number set here is the
    ''' filter the finishing lookups use. The date is shown with its month abbreviation in upper
    ''' case, and LoadDetails runs after both labels are set.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If e.RowIndex = -1 Then Exit Sub
        LabelStyleNo.Text = Me.DataGridView1.Item("StyleNo", e.RowIndex).Value
        LabelBuyerProposedDeliveryDate.Text = CDate(Me.DataGridView1.Item("BuyerProposedDeliveryDate", e.RowIndex).Value).ToString("dd/MMM/yyyy").ToUpper
        LoadDetails()
    End Sub

    ''' <summary>
    ''' Each section's RowsRemoved handler rebuilds its summary from its own serialized column, so
    ''' removal by the user, by duplicate detection or by Rows.Clear all refresh it.
    ''' </summary>
    Private Sub DataGridViewCutting_RowsRemoved(sender As Object, e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DataGridViewCutting.RowsRemoved
        ShowSummary(DataGridViewCuttingSummary, "CuttingItems")
    End Sub

    Private Sub DataGridViewSwing_RowsRemoved(sender As Object, e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DataGridViewSwing.RowsRemoved
        ShowSummary(DataGridViewSwingSummary, "SwingItems")
    End Sub

    Private Sub DataGridViewFinishing_RowsRemoved(sender As Object, e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DataGridViewFinishing.RowsRemoved
        ShowSummary(DataGridViewFinishingSummary, "FinishingItems")
    End Sub

    Private Sub ComboBoxStyleNo_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ComboBoxStyleNo.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Lists draft plans, with RefPo fetched by subquery from the sales order whose number matches
    ''' the plan's OrderNumber. gSearchValue is emptied first so the focus handler cannot pick up an
    ''' earlier selection.
    ''' </summary>
    Private Sub ButtonDraftList_Click(sender As Object, e As System.EventArgs) Handles ButtonDraftList.Click
        Dim FormGeneralSearch As New FormGeneralSearch
        RegisterMicrosoftVisualStudio.gSearchValue = ""
        RegisterMicrosoftVisualStudio.SqlText = "SELECT [PlanNo],[BuyerName],[PlanningAt],[FileNo],[ShipmentDate],(select top 1 RefPO from scm_SalesOrder Where SalesOrderNumber=OrderNumber) as [RefPo],[OrderNumber],[PreparedBy],[PreparedByDesignation],[CheckedBy],[CheckedByDesignation],[ApprovedBy],[ApprovedByDesignation],[EntryBy],[Currency] FROM [scm_Planning_Draft]"
        FormGeneralSearch.Text = "Plainning_Draft_List_" & Now.ToString
        FormGeneralSearch.ComboBoxNoofColumns.Text = 7
        FormGeneralSearch.PassQuery(RegisterMicrosoftVisualStudio.SqlText)
    End Sub

    Private Sub ButtonDraftList_GotFocus(sender As Object, e As System.EventArgs) Handles ButtonDraftList.GotFocus
        ' Without a pick from the search both boxes are left as they are. Appending "#" makes the
        ' split give at least two fields, so index 1 never fails. The value is then cleared
        ' because this runs on every focus, not just after a search.
        If RegisterMicrosoftVisualStudio.gSearchValue = "" Then Exit Sub
        RegisterMicrosoftVisualStudio.gSearchValue = RegisterMicrosoftVisualStudio.gSearchValue & "#"
        Me.ComboBoxBuyer.Text = RegisterMicrosoftVisualStudio.gSearchValue.Split(CChar("#"))(1)
        Me.TextBoxPlanNumber.Text = RegisterMicrosoftVisualStudio.gSearchValue.Split(CChar("#"))(0)
        RegisterMicrosoftVisualStudio.gSearchValue = ""
        If TextBoxPlanNumber.Text <> "" Then
            TextBoxPlanNumber.Focus()
        End If
    End Sub

    Private Sub DataGridViewCuttingSummary_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewCuttingSummary.CellContentClick

    End Sub

    Private Sub ButtonPlanNumber_GotFocus(sender As Object, e As System.EventArgs) Handles ButtonPlanNumber.GotFocus
        ' Same pattern as ButtonDraftList_GotFocus: nothing changes without a pick, and the
        ' trailing "#" keeps index 1 valid.
        If RegisterMicrosoftVisualStudio.gSearchValue = "" Then Exit Sub
        RegisterMicrosoftVisualStudio.gSearchValue = RegisterMicrosoftVisualStudio.gSearchValue & "#"
        Me.ComboBoxBuyer.Text = RegisterMicrosoftVisualStudio.gSearchValue.Split(CChar("#"))(1)
        Me.TextBoxPlanNumber.Text = RegisterMicrosoftVisualStudio.gSearchValue.Split(CChar("#"))(0)
        RegisterMicrosoftVisualStudio.gSearchValue = ""
        If TextBoxPlanNumber.Text <> "" Then
            TextBoxPlanNumber.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The plan number is blanked before the order search opens. The pick is read back in
    ''' ButtonOrderNumber_GotFocus.
    ''' </summary>
    Private Sub ButtonOrderNumber_Click(sender As Object, e As System.EventArgs) Handles ButtonOrderNumber.Click
        TextBoxPlanNumber.Text = ""
        Dim FormGeneralSearch As New FormGeneralSearch
        RegisterMicrosoftVisualStudio.gSearchValue = ""
        RegisterMicrosoftVisualStudio.SqlText = "select [SalesOrderNumber],[SalesOrderTo],[SalesOrderDate],[SalesOrderPreparedBy],[SalesOrderPreparedByDesignation],[SalesOrderPreparedByDepartment],[SalesOrderStatus],[SalesOrderApprovedBy],[SalesOrderNote],[EntryOn],[EntryBy],[SalesOrderToAddress],[SalesOrderToEmail],[SalesOrderToContactPerson],[SalesOrderToContactNo],[SalesOrderShipmentDate],[SalesOrderTermsAndCondition],[SalesOrderSubTotal],[SalesOrderVAT],[SalesOrderTax],[SalesOrderOtherCost],[SalesOrderTotalCost],[SalesOrderDiscount],[SalesOrderNetPayable],[SalesOrderBranch],[SalesOrderLocation],[RefPO],[PODate],[TradeTerms],[BankName],[BankBranch],[BankAddress],[BankACNo],[BankSwiftCode] from [scm_SalesOrder]"
        FormGeneralSearch.Text = "SalesOrder_List_" & Now.ToString
        FormGeneralSearch.ComboBoxNoofColumns.Text = 7
        FormGeneralSearch.PassQuery(RegisterMicrosoftVisualStudio.SqlText)
    End Sub

    ''' <summary>
    ''' Same pick-up as the plan buttons, but the first field goes to TextBoxOrderNo. Setting that
    ''' text raises TextChanged, which loads the order when frmshown is 1.
    ''' </summary>
    Private Sub ButtonOrderNumber_GotFocus(sender As Object, e As System.EventArgs) Handles ButtonOrderNumber.GotFocus
        If RegisterMicrosoftVisualStudio.gSearchValue = "" Then Exit Sub
        RegisterMicrosoftVisualStudio.gSearchValue = RegisterMicrosoftVisualStudio.gSearchValue & "#"
        Me.ComboBoxBuyer.Text = RegisterMicrosoftVisualStudio.gSearchValue.Split(CChar("#"))(1)
        Me.TextBoxOrderNo.Text = RegisterMicrosoftVisualStudio.gSearchValue.Split(CChar("#"))(0)
        RegisterMicrosoftVisualStudio.gSearchValue = ""
        If TextBoxOrderNo.Text <> "" Then
            TextBoxOrderNo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' frmshown is set to 0 before loading so grid edits made here do not run the cell handlers,
    ''' and so does this handler if it is raised again. It is restored to 1 on every exit: no rows,
    ''' success, or exception.
    ''' </summary>
    Private Sub TextBoxOrderNo_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxOrderNo.TextChanged
        Try
            If frmshown = 0 Then Exit Sub
            frmshown = 0
            Me.DataGridView1.Rows.Clear()
            ' OleDb uses positional "?" placeholders, so the single AddWithValue below binds the
            ' order number. ProductCode is the first product whose name matches the line's
            ' ProductName.
            RegisterMicrosoftVisualStudio.SqlText = "select *,(Select top 1 ProductCode from scm_Products p Where p.ProductName=i.ProductName) as ProductCode from scm_SalesOrder s inner join scm_SalesOrderItems i on s.SalesOrderNumber=i.SalesOrderNumber Where s.SalesOrderNumber = ?"
            RegisterMicrosoftVisualStudio.cmd = New OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
            RegisterMicrosoftVisualStudio.cmd.Parameters.AddWithValue("?", TextBoxOrderNo.Text)
            RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
            ' Fill adds rows into an existing table of the same name, so the shared table is
            ' cleared first to stop lines from a previous order piling up.
            If (Not RegisterMicrosoftVisualStudio.ds.Tables("scmSalesOrderData") Is Nothing) Then RegisterMicrosoftVisualStudio.ds.Tables("scmSalesOrderData").Clear()
            RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "scmSalesOrderData")
            Dim dt As DataTable = RegisterMicrosoftVisualStudio.ds.Tables("scmSalesOrderData")
            ' With no rows the grid stays empty because it was cleared above, and the buyer box is
            ' left untouched.
            If dt.Rows.Count = 0 Then
                frmshown = 1
                Exit Sub
            End If
            ' The buyer is taken from the first row only. The join is on one order number, so
            ' every row carries the same header columns.
            ComboBoxBuyer.Text = CStr(dt.Rows(0)("SalesOrderTo"))
            For i As Integer = 0 To dt.Rows.Count - 1
                ' Indexing by i after Rows.Add relies on the grid having been cleared, so the new
                ' row's index matches the loop counter.
                DataGridView1.Rows.Add()
                DataGridView1.Item("SN", i).Value = i + 1
                DataGridView1.Item("StyleNo", i).Value = dt.Rows(i)("StyleNo")
                DataGridView1.Item("StyleCTN", i).Value = RegisterMicrosoftVisualStudio.GetSingleData("scm_Styles", "StyleCTN", "select top 1 StyleCTN from scm_Styles Where StyleNo='" & QuoteSql(dt.Rows(i)("StyleNo")) & "'")
                DataGridView1.Item("dgvProductCode", i).Value = dt.Rows(i)("ProductCode")
                DataGridView1.Item("dgvProductName", i).Value = dt.Rows(i)("ProductName")
                DataGridView1.Item("RefPO", i).Value = dt.Rows(i)("RefPO")
                ' Finished-goods stock is looked up by both style and product name. Val gives 0
                ' when no style row matches.
                DataGridView1.Item("FinishedGoodStock", i).Value = Val(RegisterMicrosoftVisualStudio.GetSingleData("scm_Styles", "StyleStockInHand", "select StyleStockInHand from scm_Styles Where StyleNo='" & QuoteSql(dt.Rows(i)("StyleNo")) & "' and ProductName='" & QuoteSql(dt.Rows(i)("ProductName")) & "'"))
                DataGridView1.Item("Qty", i).Value = dt.Rows(i)("OrderQuantity")
                DataGridView1.Item("PONo", i).Value = dt.Rows(i)("POOrderNo")
                DataGridView1.Item("BuyerProposedDeliveryDate", i).Value = CDate(dt.Rows(i)("BuyerProposedDeliveryDate"))
                DataGridView1.Item("FactoryProposedDeliveryDate", i).Value = CDate(dt.Rows(i)("FactoryProposedDeliveryDate"))
                ' Seven "#" separators split into eight empty fields, the same field count that
                ' the serialized rows carry.
                DataGridView1.Item("CuttingItems", i).Value = "#######"
                DataGridView1.Item("SwingItems", i).Value = "#######"
                DataGridView1.Item("FinishingItems", i).Value = "#######"
            Next
            dt = Nothing
            frmshown = 1
        Catch ex As Exception
            frmshown = 1
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
        End Try
    End Sub


    Private Sub DataGridViewCutting_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewCutting.CellContentClick

    End Sub

    Private Sub DataGridViewFinishing_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewFinishing.CellContentClick

    End Sub

    Private Sub DataGridViewSwing_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewSwing.CellContentClick

    End Sub

    Private Sub DataGridViewSwing_ChangeUICues(sender As System.Object, e As System.Windows.Forms.UICuesEventArgs) Handles DataGridViewSwing.ChangeUICues

    End Sub

    Private Sub DataGridView1_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' Clearing the grids raises RowsRemoved for each section, so the summaries refresh as rows go.
    ''' frmshown ends at 1 so the next order number entered will load.
    ''' </summary>
    Private Sub ButtonClearForm_Click(sender As System.Object, e As System.EventArgs) Handles ButtonClearForm.Click
        clearValues()
        Me.DataGridView1.Rows.Clear()
        DataGridViewCutting.Rows.Clear()
        DataGridViewSwing.Rows.Clear()
        DataGridViewFinishing.Rows.Clear()
        DateTimePickerShipment.Value = Now
        TextBoxOrderNo.Text = ""
        TextBoxProductionNo.Text = ""
        TextBoxPlanNumber.Text = ""
        ComboBoxBuyer.Text = ""
        frmshown = 1
    End Sub

    ''' <summary>
    ''' Need equals production required minus stock, for example 600 - 250 = 350. Changes to the
    ''' need column itself are skipped, because writing it raises this event again and the check
    ''' stops that from repeating.
    ''' </summary>
    Private Sub DataGridViewCuttingSummary_CellValueChanged(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewCuttingSummary.CellValueChanged
        If e.RowIndex <> -1 AndAlso DataGridViewCuttingSummary.Columns(e.ColumnIndex).Name <> "CuttingNeedSummary" Then
            DataGridViewCuttingSummary.Item("CuttingNeedSummary", e.RowIndex).Value = Val(DataGridViewCuttingSummary.Item("ProductionRequiredCuttingSummary", e.RowIndex).Value) - Val(DataGridViewCuttingSummary.Item("CuttingStockSummary", e.RowIndex).Value)

        End If

    End Sub

    ''' <summary>
    ''' Same rule as the cutting summary, using the Swing columns.
    ''' </summary>
    Private Sub DataGridViewSwingSummary_CellValueChanged(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewSwingSummary.CellValueChanged
        If e.RowIndex <> -1 AndAlso DataGridViewSwingSummary.Columns(e.ColumnIndex).Name <> "SwingNeedSummary" Then
            DataGridViewSwingSummary.Item("SwingNeedSummary", e.RowIndex).Value = Val(DataGridViewSwingSummary.Item("ProductionRequiredSwingSummary", e.RowIndex).Value) - Val(DataGridViewSwingSummary.Item("SwingStockSummary", e.RowIndex).Value)

        End If

    End Sub

    ''' <summary>
    ''' Same rule as the cutting summary, using the Finishing columns.
    ''' </summary>
    Private Sub DataGridViewFinishingSummary_CellValueChanged(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewFinishingSummary.CellValueChanged
        If e.RowIndex <> -1 AndAlso DataGridViewFinishingSummary.Columns(e.ColumnIndex).Name <> "FinishingNeedSummary" Then
            DataGridViewFinishingSummary.Item("FinishingNeedSummary", e.RowIndex).Value = Val(DataGridViewFinishingSummary.Item("ProductionRequiredFinishingSummary", e.RowIndex).Value) - Val(DataGridViewFinishingSummary.Item("FinishingStockSummary", e.RowIndex).Value)

        End If

    End Sub

    ''' <summary>
    ''' Warns and moves focus to the buyer box when no buyer is set. It does not cancel the click,
    ''' so CellClick still runs.
    ''' </summary>
    Private Sub DataGridView1_Click(sender As System.Object, e As System.EventArgs) Handles DataGridView1.Click
        If ComboBoxBuyer.Text = "" Then
            MessageBox.Show("Provide Buyer Name")
            ComboBoxBuyer.Focus()
            Exit Sub
        Else

        End If
    End Sub

    Private Sub DataGridView1_CellMouseEnter(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellMouseEnter

    End Sub

    ''' <summary>
    ''' Clicking either input box sets frmshown to 1, so text typed or picked afterwards triggers
    ''' the change handlers.
    ''' </summary>
    Private Sub TextBoxOrderNo_Click(sender As System.Object, e As System.EventArgs) Handles TextBoxOrderNo.Click
        frmshown = 1
    End Sub

    Private Sub TextBoxPlanNumber_Click(sender As System.Object, e As System.EventArgs) Handles TextBoxPlanNumber.Click
        frmshown = 1
    End Sub

End Class
