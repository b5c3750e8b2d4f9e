' Loads a production schedule into the form when a schedule number is typed, and voids the
' schedule on request. A typed number runs a query for the schedule's lines joined to their plan
' and style data. Each line becomes one row of the main grid, with carton, volume and weight
' figures recomputed from style values and each department's item text stored in the row. The
' three department detail grids are then filled from the current row, and three summary grids from
' item totals. Every query shares the form-level command, adapter and dataset table
' "scmSalesOrderData", so each refill replaces the rows the previous query left there.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class scm_PlanProductionSchedule
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every text change, so each keystroke reloads the schedule. An empty number or a
    ''' number with no matching rows leaves the main grid cleared and returns before frmshown is
    ''' touched. While rows load, frmshown is 0. It goes back to 1 on success and also in the Catch.
    ''' </summary>
    Private Sub TextBoxScheduleNo_TextChanged(sender As Object, e As EventArgs) Handles TextBoxScheduleNo.TextChanged
        Try
            DataGridView1.Rows.Clear()
            If TextBoxScheduleNo.Text = "" Then Return
            ' The single ? is bound by position to the one parameter added below. The join also
            ' matches on BuyerProposedDeliveryDate, so one schedule can give several rows for the
            ' same plan and style, one per delivery date.
            SqlText = "select * from scm_PlanningSchedule s left outer join scm_Planning p on s.PlanNo=p.PlanNo left outer join scm_PlanningStyles st on s.PlanNo=st.PlanNo and s.StyleNo=st.StyleNo and s.BuyerProposedDeliveryDate=st.BuyerProposedDeliveryDate Where ScheduleNo =?;"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@ScheduleNo", TextBoxScheduleNo.Text)
            da.SelectCommand = cmd
            ' Clearing before Fill stops rows from an earlier query in the same table piling up
            ' with the new ones.
            If ds.Tables("scmSalesOrderData") IsNot Nothing Then ds.Tables("scmSalesOrderData").Clear()
            da.Fill(ds, "scmSalesOrderData")
            If ds.Tables("scmSalesOrderData").Rows.Count = 0 Then Return
            frmshown = 0
            Dim CurrRow As Integer = 0
            With ds.Tables("scmSalesOrderData")
                For i As Integer = 0 To .Rows.Count - 1
                    DataGridView1.Rows.Add()
                    DataGridView1.Item("SN", CurrRow).Value = CurrRow + 1
                    DataGridView1.Item("PlanNo", CurrRow).Value = .Rows(i)("PlanNo")
                    DataGridView1.Item("BuyerName", CurrRow).Value = .Rows(i)("BuyerName")
                    DataGridView1.Item("OrderNumber", CurrRow).Value = .Rows(i)("OrderNumber")
                    ' RefPO comes from a separate lookup on the sales order. Doubling each
                    ' apostrophe keeps an order number that contains one a valid SQL string
                    ' literal.
                    DataGridView1.Item("RefPO", CurrRow).Value = GetSingleData("scm_SalesOrder", "RefPO", "select top 1 RefPO  from scm_SalesOrder Where SalesOrderNumber='" & Replace(.Rows(i)("OrderNumber").ToString, "'", "''") & "'")
                    DataGridView1.Item("FileNo", CurrRow).Value = .Rows(i)("FileNo")
                    ' A null shipment date is left empty in the grid so the rest of the row is
                    ' still filled.
                    DataGridView1.Item("ShipmentDate", CurrRow).Value = ToDateOrNull(.Rows(i)("ShipmentDate"))
                    DataGridView1.Item("StyleNo", CurrRow).Value = .Rows(i)("StyleNo")
                    DataGridView1.Item("Qty", CurrRow).Value = .Rows(i)("QTY")
                    DataGridView1.Item("FinishedGoodStock", CurrRow).Value = .Rows(i)("FinishedGoodStock")
                    DataGridView1.Item("ProductionQuantity", CurrRow).Value = .Rows(i)("ProductionQuantity")
                    DataGridView1.Item("ScheduleQty", CurrRow).Value = .Rows(i)("ScheduleQty")
                    DataGridView1.Item("ShipmentQty", CurrRow).Value = .Rows(i)("ShipmentQty")
                    ' Unlike the shipment date, this value goes through CDate, so a null here
                    ' throws and the Catch ends the whole load, leaving only the rows already
                    ' added.
                    DataGridView1.Item("BuyerProposedDeliveryDate", CurrRow).Value = CDate(.Rows(i)("BuyerProposedDeliveryDate"))
                    DataGridView1.Item("FactoryProposedDeliveryDate", CurrRow).Value = .Rows(i)("FactoryProposedDeliveryDate")
                    DataGridView1.Item("CTN", CurrRow).Value = .Rows(i)("CTN")
                    DataGridView1.Item("PONo", CurrRow).Value = .Rows(i)("PONo")
                    DataGridView1.Item("CBM", CurrRow).Value = .Rows(i)("CBM")
                    DataGridView1.Item("PackingLength", CurrRow).Value = .Rows(i)("PackingLength")
                    DataGridView1.Item("PackingHeight", CurrRow).Value = .Rows(i)("PackingHeight")
                    DataGridView1.Item("PackingWidth", CurrRow).Value = .Rows(i)("PackingWidth")
                    DataGridView1.Item("GrossWeight", CurrRow).Value = .Rows(i)("GrossWeight")
                    DataGridView1.Item("NetWeight", CurrRow).Value = .Rows(i)("NetWeight")

                    ' The carton, volume and weight values just copied from the query are
                    ' overwritten here with figures recomputed from the style's own values. Each
                    ' factor is a separate lookup in scm_Styles. CTN is ShipmentQty times
                    ' StyleCartoon, for example 120 × 0.5 = 60.
                    DataGridView1.Item("CTN", CurrRow).Value = Val(DataGridView1.Item("ShipmentQty", CurrRow).Value) * Val(GetSingleData("scm_Styles", "StyleCartoon", "select top 1 StyleCartoon from scm_Styles Where StyleNo='" & Replace(.Rows(i)("StyleNo").ToString, "'", "''") & "'"))
                    ' CBM is cartons times length, height and width, scaled by one millionth. For
                    ' example, 60 cartons of 50 × 40 × 30 give 60 × 60000 × 0.000001 = 3.6.
                    DataGridView1.Item("CBM", CurrRow).Value = Val(DataGridView1.Item("CTN", CurrRow).Value) * Val(GetSingleData("scm_Styles", "StyleLength", "select top 1 StyleLength from scm_Styles Where StyleNo='" & Replace(.Rows(i)("StyleNo").ToString, "'", "''") & "'")) * Val(GetSingleData("scm_Styles", "StyleHight", "select top 1 StyleHight from scm_Styles Where StyleNo='" & Replace(.Rows(i)("StyleNo").ToString, "'", "''") & "'")) * Val(GetSingleData("scm_Styles", "StyleWidth", "select top 1 StyleWidth from scm_Styles Where StyleNo='" & Replace(.Rows(i)("StyleNo").ToString, "'", "''") & "'")) * 0.000001
                    DataGridView1.Item("GrossWeight", CurrRow).Value = Val(DataGridView1.Item("CTN", CurrRow).Value) * Val(GetSingleData("scm_Styles", "StyleGrossWeight", "select top 1 StyleGrossWeight from scm_Styles Where StyleNo='" & Replace(.Rows(i)("StyleNo").ToString, "'", "''") & "'"))
                    ' Multiplication binds before subtraction, so this is gross weight minus
                    ' cartons times the style's NetWeight. For example, 300 − 60 × 2 = 180.
                    DataGridView1.Item("NetWeight", CurrRow).Value = Val(DataGridView1.Item("GrossWeight", CurrRow).Value) - Val(DataGridView1.Item("CTN", CurrRow).Value) * Val(GetSingleData("scm_Styles", "NetWeight", "select top 1 NetWeight from scm_Styles Where StyleNo='" & Replace(.Rows(i)("StyleNo").ToString, "'", "''") & "'"))
                    DataGridView1.Item("CTN_DOZ", CurrRow).Value = Val(GetSingleData("scm_Styles", "StyleCTN", "select top 1 StyleCTN from scm_Styles Where StyleNo='" & Replace(.Rows(i)("StyleNo").ToString, "'", "''") & "'"))

                    DataGridView1.Item("RefNo", CurrRow).Value = .Rows(i)("RefNo")
                    DataGridView1.Item("ProductionStartDate", CurrRow).Value = CDate(.Rows(i)("ProductionStartDate"))
                    DataGridView1.Item("ProductionEndDate", CurrRow).Value = CDate(.Rows(i)("ProductionEndDate"))
                    DataGridView1.Item("Remarks", CurrRow).Value = .Rows(i)("Remarks")
                    DataGridView1.Item("ProductionQuantityPrevious", CurrRow).Value = Val(.Rows(i)("ProductionQuantityPrevious"))
                    ' Outstanding is current production minus previous production, for example 500
                    ' − 320 = 180. Val makes non-numeric text count as 0.
                    DataGridView1.Item("ProductionQuantityOutstanding", CurrRow).Value = Val(.Rows(i)("ProductionQuantity")) - Val(.Rows(i)("ProductionQuantityPrevious"))

                    ' Each department's item text is kept in the row itself. LoadDetails later
                    ' splits it into lines and #-separated fields to fill that department's detail
                    ' grid. The same schedule, plan, style and delivery date key is passed for all
                    ' three departments.
                    DataGridView1.Item("CuttingItems", CurrRow).Value = GetItems(TextBoxScheduleNo.Text, .Rows(i)("PlanNo"), .Rows(i)("StyleNo"), .Rows(i)("BuyerProposedDeliveryDate"), "Department 1")
                    DataGridView1.Item("SwingItems", CurrRow).Value = GetItems(TextBoxScheduleNo.Text, .Rows(i)("PlanNo"), .Rows(i)("StyleNo"), .Rows(i)("BuyerProposedDeliveryDate"), "Department 2")
                    DataGridView1.Item("FinishingItems", CurrRow).Value = GetItems(TextBoxScheduleNo.Text, .Rows(i)("PlanNo"), .Rows(i)("StyleNo"), .Rows(i)("BuyerProposedDeliveryDate"), "Department 3")

                    CurrRow = CurrRow + 1
                Next
                ' The labels and detail grids follow DataGridView1.CurrentRow, which is not
                ' necessarily the last row added. With no current row, this line throws and the
                ' Catch reports it.
                LabelStyleNo.Text = DataGridView1.Item("StyleNo", DataGridView1.CurrentRow.Index).Value
                LabelBuyerProposedDeliveryDate.Text = CDate(DataGridView1.Item("BuyerProposedDeliveryDate", DataGridView1.CurrentRow.Index).Value).ToString("dd/MMM/yyyy").ToUpper()

                ' This must run after the loop, because it reads the item text stored in the
                ' current row's department columns.
                LoadDetails()

                DataGridViewCuttingSummary.Rows.Clear()
                DataGridViewSwingSummary.Rows.Clear()
                DataGridViewFinishingSummary.Rows.Clear()

                ' Totals ScheduleRequiredQty for each department and item across the whole
                ' schedule. The unit is taken from the first scm_Items row with the same item
                ' name.
                SqlText = "select DepartmentName, ItemName, sum(ScheduleRequiredQty) as RequiredQty, (select top 1 ItemUnit from scm_Items i Where i.ItemName=si.ItemName) as ItemUnit from scm_PlanningScheduleItems si Where ScheduleNo=? group by DepartmentName, ItemName;"

                cmd = New OleDb.OleDbCommand(SqlText, Conn)
                cmd.Parameters.AddWithValue("@ScheduleNo", TextBoxScheduleNo.Text)
                da.SelectCommand = cmd
                If ds.Tables("scmSalesOrderData") IsNot Nothing Then ds.Tables("scmSalesOrderData").Clear()
                ' Fill reuses the existing table object named "scmSalesOrderData". The With block
                ' above still refers to that object, so .Rows in the next loop now holds these
                ' summary rows rather than the schedule lines.
                da.Fill(ds, "scmSalesOrderData")

                ' Rows are sent to a summary grid by exact department name. Rows with any other
                ' department name are skipped.
                For i As Integer = 0 To .Rows.Count - 1
                    If .Rows(i)("DepartmentName") = "Department 1" Then
                        DataGridViewCuttingSummary.Rows.Add()
                        ' The serial number is the grid's row count read just after the add, so
                        ' numbering counts up as rows are appended.
                        DataGridViewCuttingSummary.Item("SNCuttingFinishing", DataGridViewCuttingSummary.Rows.Count - 1).Value = DataGridViewCuttingSummary.Rows.Count
                        DataGridViewCuttingSummary.Item("CuttingItemSummary", DataGridViewCuttingSummary.Rows.Count - 1).Value = .Rows(i)("ItemName")
                        DataGridViewCuttingSummary.Item("RequiredQtyCutting", DataGridViewCuttingSummary.Rows.Count - 1).Value = .Rows(i)("RequiredQty")
                        DataGridViewCuttingSummary.Item("CuttingItemUnit", DataGridViewCuttingSummary.Rows.Count - 1).Value = .Rows(i)("ItemUnit")

                    ElseIf .Rows(i)("DepartmentName") = "Department 2" Then

                        DataGridViewSwingSummary.Rows.Add()
                        DataGridViewSwingSummary.Item("SNSwingSummary", DataGridViewSwingSummary.Rows.Count - 1).Value = DataGridViewSwingSummary.Rows.Count
                        DataGridViewSwingSummary.Item("SwingItemSummary", DataGridViewSwingSummary.Rows.Count - 1).Value = .Rows(i)("ItemName")
                        DataGridViewSwingSummary.Item("RequiredQtySwing", DataGridViewSwingSummary.Rows.Count - 1).Value = .Rows(i)("RequiredQty")
                        DataGridViewSwingSummary.Item("SwingItemUnit", DataGridViewSwingSummary.Rows.Count - 1).Value = .Rows(i)("ItemUnit")

                    ElseIf .Rows(i)("DepartmentName") = "Department 3" Then

                        DataGridViewFinishingSummary.Rows.Add()
                        DataGridViewFinishingSummary.Item("SNFinishingSummary", DataGridViewFinishingSummary.Rows.Count - 1).Value = DataGridViewFinishingSummary.Rows.Count
                        DataGridViewFinishingSummary.Item("FinishingItemSummary", DataGridViewFinishingSummary.Rows.Count - 1).Value = .Rows(i)("ItemName")
                        DataGridViewFinishingSummary.Item("RequiredQtyFinishing", DataGridViewFinishingSummary.Rows.Count - 1).Value = .Rows(i)("RequiredQty")
                        DataGridViewFinishingSummary.Item("FinishingItemUnit", DataGridViewFinishingSummary.Rows.Count - 1).Value = .Rows(i)("ItemUnit")

                    End If

                Next
            End With
            ' Reached only after both grids are fully loaded. The Catch sets the same value, so a
            ' failed load does not leave frmshown at 0.
            frmshown = 1
        Catch ex As Exception
            frmshown = 1
            MessageBox.Show(ex.Message, belnelor)
        End Try

    End Sub

    ''' <summary>
    ''' Resets the text boxes and summary grids first, then empties the main and detail grids.
    ''' Blanking the schedule number also raises its TextChanged handler, which clears the main grid
    ''' and returns at once.
    ''' </summary>
    Private Sub ButtonClearForm_Click(sender As Object, e As EventArgs) Handles ButtonClearForm.Click
        ClearForm()
        DataGridView1.Rows.Clear()
        DataGridViewCutting.Rows.Clear()
        DataGridViewSwing.Rows.Clear()
        DataGridViewFinishing.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Leaves the main and detail grids alone. Callers that need a full reset clear those grids
    ''' themselves afterwards.
    ''' </summary>
    Private Sub ClearForm()
        DataGridViewCuttingSummary.Rows.Clear()
        DataGridViewSwingSummary.Rows.Clear()
        DataGridViewFinishingSummary.Rows.Clear()
        TextBoxScheduleNo.Text = ""
        TextBoxPlanNumber.Text = ""
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' Needs a schedule number and a Yes answer to the prompt. Only rows still at ScheduleStatus 1
    ''' are changed, so voiding an already-voided schedule updates nothing and shows no message.
    ''' </summary>
    Private Sub ButtonDeleteSchedule_Click(sender As Object, e As EventArgs) Handles ButtonVoidSchedule.Click
        If TextBoxScheduleNo.Text = "" Then Return
        If MessageBox.Show("Are you sure to void schedule? ", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then Return
        Try
            ' OleDb binds ? placeholders by position, so the three parameters must be added in the
            ' order VoidBy, VoidFor, ScheduleNo. The void time comes from the database server, not
            ' from this machine.
            SqlText = "Update [scm_PlanningSchedule] set ScheduleStatus=0, VoidBy=?, VoidOn=getdate(), VoidFor=? where ScheduleNo=? and ScheduleStatus=1;"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@VoidBy", UserName)
            cmd.Parameters.AddWithValue("@VoidFor", TextBoxVoidFor.Text)
            cmd.Parameters.AddWithValue("@ScheduleNo", TextBoxScheduleNo.Text)
            da.SelectCommand = cmd
            If ds.Tables("scmSalesOrderData") IsNot Nothing Then ds.Tables("scmSalesOrderData").Clear()
            ' The UPDATE is run through the adapter's Fill. It returns no result set, so the table
            ' is left empty after the Clear above.
            da.Fill(ds, "scmSalesOrderData")
            ' The form is cleared even when no row matched, so the user gets no visible difference
            ' between a void and a no-op.
            ClearForm()
            DataGridView1.Rows.Clear()
            DataGridViewCutting.Rows.Clear()
            DataGridViewSwing.Rows.Clear()
            DataGridViewFinishing.Rows.Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the three department detail grids from the item text stored in the main grid's
    ''' current row. Each department cell is treated as line-separated entries, and each entry as
    ''' #-separated fields. Field 0 is ignored and fields 1 to 9 go into columns 1 to 9.
    ''' </summary>
    Private Sub LoadDetails()
        Try
            DataGridViewCutting.Rows.Clear()
            DataGridViewSwing.Rows.Clear()
            DataGridViewFinishing.Rows.Clear()

            Dim ItemsArray() As String

            If Not IsNothing(DataGridView1.Item("CuttingItems", DataGridView1.CurrentRow.Index).Value) Then
                ' The loop stops one short of the last piece, so the text after the final line
                ' break is never read. "A#…\r\nB#…\r\n" splits into three pieces, and only the
                ' first two are used.
                ItemsArray = DataGridView1.Item("CuttingItems", DataGridView1.CurrentRow.Index).Value.ToString.Split(vbCrLf)
                For i As Integer = 0 To UBound(ItemsArray) - 1
                    With DataGridViewCutting
                        ' Entries whose first field is empty add no row. An entry with fewer than
                        ' ten fields throws, and the Catch stops the rest of the load, leaving the
                        ' grids partly filled.
                        If ItemsArray(i).Split(("#"))(1) <> "" Then

                            Dim NewRow As Integer = .Rows.Add()
                            .Item(0, NewRow).Value = .Rows.Count - 1
                            .Item(1, NewRow).Value = ItemsArray(i).Split(("#"))(1)
                            .Item(2, NewRow).Value = ItemsArray(i).Split(("#"))(2)
                            .Item(3, NewRow).Value = ItemsArray(i).Split(("#"))(3)
                            .Item(4, NewRow).Value = ItemsArray(i).Split(("#"))(4)
                            .Item(5, NewRow).Value = ItemsArray(i).Split(("#"))(5)
                            .Item(6, NewRow).Value = ItemsArray(i).Split(("#"))(6)
                            .Item(7, NewRow).Value = ItemsArray(i).Split(("#"))(7)
                            .Item(8, NewRow).Value = ItemsArray(i).Split(("#"))(8)
                            .Item(9, NewRow).Value = ItemsArray(i).Split(("#"))(9)
                        End If
                    End With
                Next
            End If


            ' Same parsing as the cutting items, applied to the second department's text and grid.
            If Not IsNothing(DataGridView1.Item("SwingItems", DataGridView1.CurrentRow.Index).Value) Then
                ItemsArray = DataGridView1.Item("SwingItems", DataGridView1.CurrentRow.Index).Value.ToString.Split(vbCrLf)
                For i As Integer = 0 To UBound(ItemsArray) - 1
                    With DataGridViewSwing
                        If ItemsArray(i).Split(("#"))(1) <> "" Then

                            Dim NewRow As Integer = .Rows.Add()
                            .Item(0, NewRow).Value = .Rows.Count - 1
                            .Item(1, NewRow).Value = ItemsArray(i).Split(("#"))(1)
                            .Item(2, NewRow).Value = ItemsArray(i).Split(("#"))(2)
                            .Item(3, NewRow).Value = ItemsArray(i).Split(("#"))(3)
                            .Item(4, NewRow).Value = ItemsArray(i).Split(("#"))(4)
                            .Item(5, NewRow).Value = ItemsArray(i).Split(("#"))(5)
                            .Item(6, NewRow).Value = ItemsArray(i).Split(("#"))(6)
                            .Item(7, NewRow).Value = ItemsArray(i).Split(("#"))(7)
                            .Item(8, NewRow).Value = ItemsArray(i).Split(("#"))(8)
                            .Item(9, NewRow).Value = ItemsArray(i).Split(("#"))(9)
                        End If
                    End With
                Next
            End If

            ' Same parsing again for the third department. Because all three blocks share one Try,
            ' a failure in an earlier department also skips this one.
            If Not IsNothing(DataGridView1.Item("FinishingItems", DataGridView1.CurrentRow.Index).Value) Then
                ItemsArray = DataGridView1.Item("FinishingItems", DataGridView1.CurrentRow.Index).Value.ToString.Split(vbCrLf)
                For i As Integer = 0 To UBound(ItemsArray) - 1
                    With DataGridViewFinishing
                        If ItemsArray(i).Split(("#"))(1) <> "" Then

                            Dim NewRow As Integer = .Rows.Add()
                            .Item(0, NewRow).Value = .Rows.Count - 1
                            .Item(1, NewRow).Value = ItemsArray(i).Split(("#"))(1)
                            .Item(2, NewRow).Value = ItemsArray(i).Split(("#"))(2)
                            .Item(3, NewRow).Value = ItemsArray(i).Split(("#"))(3)
                            .Item(4, NewRow).Value = ItemsArray(i).Split(("#"))(4)
                            .Item(5, NewRow).Value = ItemsArray(i).Split(("#"))(5)
                            .Item(6, NewRow).Value = ItemsArray(i).Split(("#"))(6)
                            .Item(7, NewRow).Value = ItemsArray(i).Split(("#"))(7)
                            .Item(8, NewRow).Value = ItemsArray(i).Split(("#"))(8)
                            .Item(9, NewRow).Value = ItemsArray(i).Split(("#"))(9)
                        End If
                    End With
                Next
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


End Class
