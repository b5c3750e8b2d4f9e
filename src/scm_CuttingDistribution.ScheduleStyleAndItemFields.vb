' Loads a production schedule's styles and items into the cutting-distribution grid and keeps that
' grid in step with the editor controls above it. Entering a schedule number fills the style list
' with "style # delivery date" entries. Picking one appends that style's items once and refreshes
' the schedule, completed and outstanding quantities. Style-level editors push their values to
' every grid row of the current style number, and item-level editors push to every row with the
' selected item name. Clicking a row copies it back into the editors while LoadingRow is set, and
' quantity edits rebuild the per-item summary in DataGridView3.
Imports System.Data.Odbc
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class scm_CuttingDistribution
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True only while DataGridView1_CellContentClick copies a row into the editors; the item-level
    ''' change handlers exit early while it is set, so loading one row does not overwrite the same
    ''' item in other rows.
    ''' </summary>
    Private LoadingRow As Boolean = False


    Private Sub ShowScheduleStyleItems(ScheduleNo As String, DeptName As String, StyleNo As String, BPDDate As String)
        Try
            ' The inner query sums the required quantity per item name across all schedule lines
            ' for this department, schedule, style and delivery date. The join adds code,
            ' thickness and type from the item master, so an item with no master row is dropped.
            SqlText = "select si.*, ItemCode, ItemThickness, ItemType from (select ItemName, sum(ScheduleRequiredQty) as ScheduleRequiredQty from scm_PlanningScheduleItems Where DepartmentName=? and ScheduleNo=? and StyleNo=? and BuyerProposedDeliveryDate=? group by ItemName) si inner join scm_items i on si.ItemName=i.ItemName"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            ' OleDb binds parameters by position, not by name, so these must be added in the same
            ' order as the ? marks in the query.
            cmd.Parameters.AddWithValue("@DepartmentName", DeptName)
            cmd.Parameters.AddWithValue("@ScheduleNo", ScheduleNo)
            cmd.Parameters.AddWithValue("@StyleNo", StyleNo)
            cmd.Parameters.AddWithValue("@BuyerProposedDeliveryDate", CDate(BPDDate.Trim))
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            ' Fill adds rows to an existing table, so the old result is cleared first; otherwise
            ' rows from the previous style would be added to the grid again.
            If ds.Tables("ExitsingRecords") IsNot Nothing Then
                ds.Tables("ExitsingRecords").Clear()
            End If
            da.Fill(ds, "ExitsingRecords")
            If ds.Tables("ExitsingRecords").Rows.Count > 0 Then
                With ds.Tables("ExitsingRecords")
                    ' New rows start at the current row count, so items for this style are
                    ' appended below rows already added for other styles.
                    Dim j = DataGridView1.Rows.Count
                    For i = 0 To .Rows.Count - 1
                        If .Rows(i)("ItemName") <> "" Then
                            DataGridView1.Rows.Add()
                            ' Style and date are taken from the combo text rather than the
                            ' parameters; after Trim they rejoin with " # " to the same text the
                            ' style list shows, which is how ComboBoxStyleNo_SelectedIndexChanged
                            ' detects a style already loaded.
                            DataGridView1.Item("dgvStyleNo", j).Value = ComboBoxStyleNo.Text.Split("#")(0).Trim
                            DataGridView1.Item("BuyerProposedDeliveryDate", j).Value = ComboBoxStyleNo.Text.Split("#")(1).Trim
                            DataGridView1.Item("dgvStyleQty", j).Value = Val(TextBoxStyleQty.Text)
                            DataGridView1.Item("dgvWorkType", j).Value = ComboBoxWorkType.Text
                            DataGridView1.Item("dgvWorkBy", j).Value = ComboBoxWorkBy.Text
                            DataGridView1.Item("dgvInstrumentUsed", j).Value = ComboBoxInstrumentUsed.Text
                            DataGridView1.Item("ItemID", j).Value = .Rows(i)("ItemCode")
                            DataGridView1.Item("dgvChallanNo", j).Value = ""
                            DataGridView1.Item("ItemType", j).Value = .Rows(i)("ItemType")
                            DataGridView1.Item("ItemName", j).Value = .Rows(i)("ItemName")
                            DataGridView1.Item("DistributionDate", j).Value = DateTimePickerDistributionDate.Value.Date
                            DataGridView1.Item("Thikness", j).Value = .Rows(i)("ItemThickness")
                            ' Starts as the grouped sum, e.g. two schedule lines for one item with
                            ' 30 and 20 give 50; a later style-quantity change can replace it with
                            ' quantity times the style's required quantity.
                            DataGridView1.Item("ItemDistributionQuantity", j).Value = .Rows(i)("ScheduleRequiredQty")
                            DataGridView1.Item("ItemDistributionWeight", j).Value = Val(TextBoxItemDistributionWeight.Text)
                            DataGridView1.Item("ItemDistributionSize", j).Value = Val(TextBoxItemDistributionSize.Text)

                            DataGridView1.Item("ItemGrade", j).Value = ComboBoxItemGrade.Text
                            ' This still holds the previous style's rate; the lookup after this
                            ' method returns sets TextBoxWagesRate, whose change handler
                            ' overwrites the rate on this style's rows when the text differs.
                            DataGridView1.Item("WagesRate", j).Value = TextBoxWagesRate.Text
                            DataGridView1.Item("ItemUnit", j).Value = ComboBoxItemUnit.Text
                            j = j + 1
                        End If

                    Next
                End With
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub TextBoxScheduleNo_TextChanged(sender As Object, e As EventArgs) Handles TextBoxScheduleNo.TextChanged
        Try
            ' Department is fixed to 'Department 1', and each entry joins style and delivery date
            ' with " # ", which the style handler later splits on '#'; the date's text form must
            ' be parseable by CDate there.
            SqlText = "Select Distinct StyleNo + ' # ' + cast(BuyerProposedDeliveryDate as varchar(30)) as StyleNo From scm_PlanningScheduleItems Where ScheduleNo=? and DepartmentName='Department 1'"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@ScheduleNo", TextBoxScheduleNo.Text)
            da.SelectCommand = cmd
            If ds.Tables("ScheduleStyles") IsNot Nothing Then
                ds.Tables("ScheduleStyles").Clear()
            End If
            da.Fill(ds, "ScheduleStyles")
            PopulateComboV2(ComboBoxStyleNo, ds.Tables("ScheduleStyles"), "StyleNo", "StyleNo")

            ' Both lookups take the first plan found for the schedule, and GetScalarText yields ""
            ' when none matches, which clears the boxes.
            TextBoxProductionNumber.Text = GetScalarText("select top 1 ProductionNo from scm_Planning Where PlanNo=(Select top 1 PlanNo from scm_PlanningSchedule where scheduleNo=?)", TextBoxScheduleNo.Text)
            TextBoxSalesOrderNumber.Text = GetScalarText("select top 1 OrderNumber from scm_Planning Where PlanNo=(Select top 1 PlanNo from scm_PlanningSchedule where scheduleNo=?)", TextBoxScheduleNo.Text)

        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub TextBoxCompleteQty_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCompleteQty.TextChanged
        ' Val reads only the leading number and gives 0 for empty text, e.g. schedule "120" and
        ' completed "" show 120 and schedule "120" and completed "45" show 75.
        TextBoxOutstandingQty.Text = Val(TextBoxScheduleQty.Text) - Val(TextBoxCompleteQty.Text)
    End Sub

    Private Sub TextBoxScheduleQty_TextChanged(sender As Object, e As EventArgs) Handles TextBoxScheduleQty.TextChanged
        TextBoxOutstandingQty.Text = Val(TextBoxScheduleQty.Text) - Val(TextBoxCompleteQty.Text)
    End Sub

    Private Sub ComboBoxStyleNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxStyleNo.SelectedIndexChanged

        ' Skips selections raised while frmShown is still 0, before any schedule data should be
        ' queried.
        If frmShown = 0 Then
            Exit Sub
        End If

        If ComboBoxStyleNo.Text = "" Then
            Exit Sub
        End If
        Dim StyleExists As Boolean = False
        ' Rebuilds "style # date" from each row's cells to compare with the combo text, so the
        ' pair must match exactly, spacing included.
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Item("dgvStyleNo", i).Value & " # " & DataGridView1.Item("BuyerProposedDeliveryDate", i).Value = ComboBoxStyleNo.Text Then
                StyleExists = True
            End If
        Next

        ' Items are appended only the first time a style and date pair is chosen; choosing a pair
        ' already in the grid only refreshes the quantities below, so edits in its rows are kept.
        If StyleExists = 0 Then
            ' Both parts come from splitting the combo text on '#'; text without '#' gives a
            ' single part, and indexing (1) throws here.
            ShowScheduleStyleItems(TextBoxScheduleNo.Text, "Department 1", ComboBoxStyleNo.Text.Split("#")(0).Trim, ComboBoxStyleNo.Text.Split("#")(1).Trim)
        End If
        SqlText = "select sum(ProductionQty) as ProductionQty, sum(ScheduleQty) as ScheduleQty, sum(OrderQty) as OrderQty from scm_PlanningScheduleItems s Where DepartmentName='Department 1' and ScheduleNo=? and StyleNo=? and BuyerProposedDeliveryDate=?"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@ScheduleNo", TextBoxScheduleNo.Text)
        cmd.Parameters.AddWithValue("@StyleNo", ComboBoxStyleNo.Text.Split("#")(0).Trim)
        cmd.Parameters.AddWithValue("@BuyerProposedDeliveryDate", CDate(ComboBoxStyleNo.Text.Split("#")(1).Trim))
        da.SelectCommand = cmd
        ds.EnforceConstraints = False
        If ds.Tables("ScheduleItems") IsNot Nothing Then
            ds.Tables("ScheduleItems").Clear()
        End If
        ' An aggregate without GROUP BY returns one row even when nothing matches, with null sums
        ' in that case.
        da.Fill(ds, "ScheduleItems")
        If ds.Tables("ScheduleItems").Rows.Count > 0 Then
            TextBoxProductionQty.Text = ds.Tables("ScheduleItems").Rows(0)("ProductionQty")
            ' Setting the schedule quantity before the completed quantity means the outstanding
            ' quantity is recomputed with the new schedule total.
            TextBoxScheduleQty.Text = ds.Tables("ScheduleItems").Rows(0)("ScheduleQty")
            TextBoxOrderQty.Text = ds.Tables("ScheduleItems").Rows(0)("OrderQty")
        Else
            TextBoxProductionQty.Text = ""
            TextBoxScheduleQty.Text = ""
            TextBoxOrderQty.Text = ""
        End If


        ' Setting the rate raises TextBoxWagesRate_TextChanged, which copies it into the rows of
        ' this style.
        TextBoxWagesRate.Text = GetScalarText("select top 1 WagesRate from scm_Styles Where StyleNo=?", ComboBoxStyleNo.Text.Split("#")(0).Trim)
        ' Completed quantity is summed for this schedule, style and delivery date, as the schedule
        ' quantity above is; setting it recomputes the outstanding quantity.
        TextBoxCompleteQty.Text = GetScalarText("select sum(StyleQtyReceive) as StyleQtyReceive from scm_CuttingDistributionItems i inner join scm_CuttingDistribution d on d.CuttingDistributionID=i.CuttingDistributionID Where d.ScheduleNo=? and i.StyleNo=? and i.BuyerProposedDeliveryDate=?", TextBoxScheduleNo.Text, ComboBoxStyleNo.Text.Split("#")(0).Trim, CDate(ComboBoxStyleNo.Text.Split("#")(1).Trim))


    End Sub

    ''' <summary>
    ''' Runs a query and returns the first column of the first row as text, or "" when there is no
    ''' row or the value is null. It uses its own command and adapter, so calling it inside a
    ''' handler leaves the shared cmd, da and ds untouched.
    ''' </summary>
    Private Function GetScalarText(query As String, ParamArray values() As Object) As String
        Dim command As New OleDb.OleDbCommand(query, Conn)
        For Each v In values
            ' Values bind by position to the ? marks, so they must be passed in query order;
            ' Nothing is sent as an empty string.
            command.Parameters.AddWithValue("?", If(v, CObj("")))
        Next
        Dim table As New System.Data.DataTable()
        Using adapter As New OleDb.OleDbDataAdapter(command)
            adapter.Fill(table)
        End Using
        If table.Rows.Count > 0 AndAlso Not IsDBNull(table.Rows(0)(0)) Then
            Return table.Rows(0)(0).ToString()
        End If
        Return ""
    End Function

    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If frmShown = 0 Then
            Exit Sub
        End If
        ' Only a change in the quantity column rebuilds the summary, and it is rebuilt from
        ' scratch each time rather than adjusted by the changed amount.
        If e.ColumnIndex = DataGridView1.Columns.Item("ItemDistributionQuantity").Index Then
            DataGridView3.Rows.Clear()
            Dim RowExists As Boolean = False
            For j = 0 To DataGridView1.Rows.Count - 1
                RowExists = False
                For i = 0 To DataGridView3.Rows.Count - 1
                    ' Groups grid rows by item name, e.g. rows A 10, B 5 and A 3 give summary rows
                    ' A 13 and B 5; the first row of an item stores its raw cell value, and later
                    ' rows are added with Val.
                    If DataGridView1.Item("ItemName", j).Value = DataGridView3.Item("SummaryItem", i).Value Then
                        RowExists = True
                        DataGridView3.Item("TotalQuantity", i).Value = Val(DataGridView1.Item("ItemDistributionQuantity", j).Value) + Val(DataGridView3.Item("TotalQuantity", i).Value)
                    End If


                Next
                If RowExists = 0 Then
                    DataGridView3.Rows.Add()
                    DataGridView3.Item("SummaryItem", DataGridView3.Rows.Count - 1).Value = DataGridView1.Item("ItemName", j).Value
                    DataGridView3.Item("TotalQuantity", DataGridView3.Rows.Count - 1).Value = DataGridView1.Item("ItemDistributionQuantity", j).Value
                End If


            Next

        End If

    End Sub

    ''' <summary>
    ''' Recomputes every row of the current style number, whatever its delivery date: quantity is
    ''' style quantity times the style item's required quantity, e.g. 50 × 2 = 100. Weight is
    ''' computed the same way.
    ''' </summary>
    Private Sub TextBoxStyleQty_TextChanged(sender As Object, e As EventArgs) Handles TextBoxStyleQty.TextChanged
        Dim ItemQty As Double = 0.0
        Dim ItemWeight As Double = 0.0
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Item("dgvStyleNo", i).Value = ComboBoxStyleNo.Text.Split("#")(0).Trim Then
                DataGridView1.Item("dgvStyleQty", i).Value = Val(TextBoxStyleQty.Text)
                ItemQty = Val(GetScalarText("select top 1 RequiredQty from scm_StyleItems Where StyleNo=? and Item=?", Convert.ToString(DataGridView1.Item("dgvStyleNo", i).Value), Convert.ToString(DataGridView1.Item("ItemName", i).Value)))
                ' A zero or missing required quantity leaves the row's existing quantity, so rows
                ' without style-item data keep the scheduled amount.
                If ItemQty <> 0 Then
                    ' Writing this cell raises CellValueChanged, which rebuilds the DataGridView3
                    ' summary once per updated row.
                    DataGridView1.Item("ItemDistributionQuantity", i).Value = Val(TextBoxStyleQty.Text) * ItemQty
                End If

                ItemWeight = Val(GetScalarText("select top 1 RequiredWeight from scm_StyleItems Where StyleNo=? and Item=?", Convert.ToString(DataGridView1.Item("dgvStyleNo", i).Value), Convert.ToString(DataGridView1.Item("ItemName", i).Value)))
                If ItemWeight <> 0 Then
                    DataGridView1.Item("ItemWeight", i).Value = Val(TextBoxStyleQty.Text) * ItemWeight
                End If
            End If
        Next

    End Sub

    Private Sub TextBoxWagesRate_TextChanged(sender As Object, e As EventArgs) Handles TextBoxWagesRate.TextChanged
        For i = 0 To DataGridView1.Rows.Count - 1
            ' Like the other style-level handlers, this matches on style number alone, so rows of
            ' the same style under another delivery date change too; there is no LoadingRow check.
            If DataGridView1.Item("dgvStyleNo", i).Value = ComboBoxStyleNo.Text.Split("#")(0).Trim Then
                DataGridView1.Item("WagesRate", i).Value = Val(TextBoxWagesRate.Text)

            End If
        Next
    End Sub

    Private Sub ComboBoxWorkType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxWorkType.SelectedIndexChanged
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Item("dgvStyleNo", i).Value = ComboBoxStyleNo.Text.Split("#")(0).Trim Then
                DataGridView1.Item("dgvWorkType", i).Value = ComboBoxWorkType.Text

            End If
        Next

    End Sub

    Private Sub ComboBoxWorkBy_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxWorkBy.SelectedIndexChanged
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Item("dgvStyleNo", i).Value = ComboBoxStyleNo.Text.Split("#")(0).Trim Then
                DataGridView1.Item("dgvWorkBy", i).Value = ComboBoxWorkBy.Text

            End If
        Next
    End Sub

    Private Sub ComboBoxInstrumentUsed_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxInstrumentUsed.SelectedIndexChanged
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Item("dgvStyleNo", i).Value = ComboBoxStyleNo.Text.Split("#")(0).Trim Then
                DataGridView1.Item("dgvInstrumentUsed", i).Value = ComboBoxInstrumentUsed.Text

            End If
        Next
    End Sub

    Private Sub ComboBoxItemBatch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxItemBatch.SelectedIndexChanged
        ' Item-level handlers write to every row whose item name matches ComboBoxItemName, across
        ' all styles, and do nothing while a clicked row is being loaded.
        If LoadingRow Then Exit Sub
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Item("ItemName", i).Value = ComboBoxItemName.Text Then
                DataGridView1.Item("ItemBatch", i).Value = ComboBoxItemBatch.Text
            End If
        Next
    End Sub

    Private Sub ComboBoxItemUnit_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxItemUnit.SelectedIndexChanged
        If LoadingRow Then Exit Sub
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Item("ItemName", i).Value = ComboBoxItemName.Text Then
                DataGridView1.Item("ItemUnit", i).Value = ComboBoxItemUnit.Text
            End If
        Next
    End Sub

    Private Sub ComboBoxItemGrade_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxItemGrade.SelectedIndexChanged
        If LoadingRow Then Exit Sub
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Item("ItemName", i).Value = ComboBoxItemName.Text Then
                DataGridView1.Item("ItemGrade", i).Value = ComboBoxItemGrade.Text
            End If
        Next
    End Sub

    Private Sub TextBoxItemSize_TextChanged(sender As Object, e As EventArgs) Handles TextBoxItemDistributionSize.TextChanged
        If LoadingRow Then Exit Sub
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Item("ItemName", i).Value = ComboBoxItemName.Text Then
                ' Size and weight are stored as the raw text here, while ShowScheduleStyleItems
                ' stores them through Val.
                DataGridView1.Item("ItemDistributionSize", i).Value = TextBoxItemDistributionSize.Text
            End If
        Next
    End Sub

    Private Sub TextBoxItemWeight_TextChanged(sender As Object, e As EventArgs) Handles TextBoxItemDistributionWeight.TextChanged
        If LoadingRow Then Exit Sub
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Item("ItemName", i).Value = ComboBoxItemName.Text Then
                DataGridView1.Item("ItemDistributionWeight", i).Value = TextBoxItemDistributionWeight.Text
            End If
        Next
    End Sub

    Private Sub ComboBoxItemThikness_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxItemThikness.SelectedIndexChanged
        If LoadingRow Then Exit Sub
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Item("ItemName", i).Value = ComboBoxItemName.Text Then
                DataGridView1.Item("Thikness", i).Value = ComboBoxItemThikness.Text
            End If
        Next
    End Sub

    Private Sub TextBoxItemDistributionQuantity_TextChanged(sender As Object, e As EventArgs) Handles TextBoxItemDistributionQuantity.TextChanged
        If LoadingRow Then Exit Sub
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Item("ItemName", i).Value = ComboBoxItemName.Text Then
                ' Writing the quantity raises CellValueChanged and rebuilds the summary.
                DataGridView1.Item("ItemDistributionQuantity", i).Value = Val(TextBoxItemDistributionQuantity.Text)
            End If
        Next
    End Sub

    ''' <summary>
    ''' No Handles clause, so this runs only if attached elsewhere; it sets the challan number on
    ''' every row of the selected item.
    ''' </summary>
    Private Sub TextBoxChallanNo_TextChanged(sender As Object, e As EventArgs)
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Item("ItemName", i).Value = ComboBoxItemName.Text Then
                DataGridView1.Item("dgvChallanNo", i).Value = TextBoxChallanNo.Text
            End If
        Next
    End Sub

    Private Sub ComboBoxItemName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxItemName.SelectedIndexChanged
        ' The union with a literal '' always adds an empty entry to the distinct batches received
        ' under the item's code, so the result has at least one row whenever the query succeeds.
        SqlText = "select '' BATCH Union select distinct BATCH from scm_ItemReceive Where PRODUCT_CODE=(Select ItemCode from scm_Items Where ItemName=?)"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@ItemName", ComboBoxItemName.Text)
        da.SelectCommand = cmd
        If ds.Tables("BATCH") IsNot Nothing Then
            ds.Tables("BATCH").Clear()
        End If
        da.Fill(ds, "BATCH")
        If ds.Tables("BATCH").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxItemBatch, ds.Tables("BATCH"), "BATCH", "BATCH")
        End If
    End Sub

    Private Sub TextBoxEmployeeID_TextChanged(sender As Object, e As EventArgs)
        ' Shows "name#login" for the member whose login matches, or clears the combo when none
        ' matches.
        ComboBoxEmployee.Text = GetScalarText("select MemberName + '#' + LoginName as MemberName from Members Where [LoginName]=?", TextBoxEmployeeID.Text)
    End Sub

    ''' <summary>
    ''' Loads the clicked row into the editors. The style editors' change handlers write values back
    ''' to the grid, e.g. the style quantity recomputes quantities for the whole style; the item
    ''' editors' handlers skip while LoadingRow is set, so other styles keep their item values.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

        ' Finally clears the flag even if a cell value cannot be assigned, so the item-level
        ' editors are not left ignoring changes.
        LoadingRow = True
        Try
        ' Setting the text can select the matching list entry and raise the style handler; because
        ' the style is already in the grid, that only refreshes quantities, wages and completed
        ' totals.
        ComboBoxStyleNo.Text = DataGridView1.Item("dgvStyleNo", e.RowIndex).Value & " # " & DataGridView1.Item("BuyerProposedDeliveryDate", e.RowIndex).Value
        ComboBoxItemName.Text = DataGridView1.Item("ItemName", e.RowIndex).Value
        TextBoxStyleQty.Text = DataGridView1.Item("dgvStyleQty", e.RowIndex).Value
        ComboBoxWorkType.Text = DataGridView1.Item("dgvWorkType", e.RowIndex).Value
        ComboBoxWorkBy.Text = DataGridView1.Item("dgvWorkBy", e.RowIndex).Value
        ComboBoxInstrumentUsed.Text = DataGridView1.Item("dgvInstrumentUsed", e.RowIndex).Value
        ComboBoxItemType.Text = DataGridView1.Item("ItemType", e.RowIndex).Value
        ComboBoxItemThikness.Text = DataGridView1.Item("Thikness", e.RowIndex).Value
        TextBoxItemDistributionQuantity.Text = DataGridView1.Item("ItemDistributionQuantity", e.RowIndex).Value
        TextBoxItemDistributionWeight.Text = DataGridView1.Item("ItemDistributionWeight", e.RowIndex).Value
        TextBoxItemDistributionSize.Text = DataGridView1.Item("ItemDistributionSize", e.RowIndex).Value
        ComboBoxItemGrade.Text = DataGridView1.Item("ItemGrade", e.RowIndex).Value
        ComboBoxItemBatch.Text = DataGridView1.Item("ItemBatch", e.RowIndex).Value
        TextBoxWagesRate.Text = DataGridView1.Item("WagesRate", e.RowIndex).Value
        ComboBoxItemUnit.Text = DataGridView1.Item("ItemUnit", e.RowIndex).Value
        Finally
            LoadingRow = False
        End Try
    End Sub

    Private Sub ButtonStatus_Click(sender As Object, e As EventArgs)
        ' Appending 23:59:59.999 to the To date makes the range run to the end of that day instead
        ' of stopping at midnight.
        SCM_STATUS(DTPFrom.Value.Date, CDate(DTPTo.Value.Date & " 23:59:59.999"))
    End Sub

    Private Sub ButtonClearForm_Click(sender As Object, e As EventArgs)
        ComboBoxEmployee.Text = ""
        TextBoxEmployeeID.Text = ""
        ' Clearing the schedule number raises its change handler, which reloads the style list for
        ' an empty schedule number.
        TextBoxScheduleNo.Text = ""
        DataGridView1.Rows.Clear()
        DataGridView3.Rows.Clear()
    End Sub

    Private Sub ButtonToken_Click(sender As Object, e As EventArgs)
        ' Passes the distribution ID as it appears in the text box, without checking or converting
        ' it.
        ShowToken(TextBoxCuttingDistributionID.Text)
    End Sub

End Class
