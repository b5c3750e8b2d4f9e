Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Math

Partial Public Class scm_PlanProduction
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns the current draft into a permanent plan. It first fills empty department items for
    ''' each style, validates, requires an existing draft header for the plan number, and asks for
    ''' confirmation. It then builds one SQL batch: the scm_Planning header, one scm_PlanningStyles
    ''' row per grid row, one scm_PlanningItems row per non-blank item line of each department cell,
    ''' and the three summary grids. The batch ends with deletes from all four draft tables for the
    ''' same plan number. Everything runs in one transaction, so the plan either moves from draft to
    ''' final as a whole or stays a draft.
    ''' </summary>
    Private Sub ButtonSave_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSave.Click

        Dim RowEffected As Integer
        Dim sql As String = ""

        ' SqlText is only the starting command text; CommandText is replaced with the built batch
        ' before anything runs.
        Dim objcmd As New OleDb.OleDbCommand(SqlText, Conn)

        Dim InsertText As String = ""
        Dim InsertItemText As String = ""
        Dim InsertItemSummaryText As String = ""
        Dim DescriptionText As String = ""
        Dim catagoryname As String
        Dim subcatagoryname As String


        ' Runs over every row, including the new-row placeholder. setStyleItems returns at once
        ' for a blank style and fills only department cells that are still empty, so items the
        ' user already has are kept.
        For j As Integer = 0 To DataGridView1.Rows.Count - 1
            setStyleItems(DataGridView1.Item("StyleNo", j).Value)
        Next

        SingleQuoteReplace(Me)
        ' NotValidData shows its own message and selects the offending row, so this only has to
        ' stop.
        If NotValidData() Then Exit Sub

        ' A final save needs a draft header for this plan number. The draft's EntryOn is read only
        ' to test that the row exists; with no draft the user is sent to the draft button.
        If GetSingleData("scm_Planning_Draft", "EntryOn", "select convert(varchar(30),EntryOn,121) as EntryOn from scm_Planning_Draft WHERE PlanNo='" & TextBoxPlanNumber.Text.Trim & "'") = "" Then
            MessageBox.Show("Before final save you need to save as draft.")
            ButtonSaveDraft.Focus()

            Exit Sub
        End If
        ' This text, untrimmed, is the key written into every inserted row and used by the draft
        ' deletes at the end of the batch.
        Dim currentPlanNo As String = TextBoxPlanNumber.Text

        ' A grid holding only the new-row placeholder has nothing to save, so this returns without
        ' a message.
        If DataGridView1.Rows.Count < 2 Then Exit Sub

        ' Once saved, ButtonSaveDraft_Click refuses this plan number because it finds the
        ' scm_Planning row, which is what makes the save permanent.
        If MessageBox.Show("Are you sure to parmanet save? In future you can not edit this.", mazedatech, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' Statements are joined with semicolons so the header, styles, items, summaries and draft
        ' deletes all go through a single ExecuteNonQuery.
        InsertText = "INSERT INTO scm_Planning (" &
                     "[PlanNo],[PlanningAt],[BuyerName],[FileNo],[ShipmentDate],[OrderNumber],[PreparedBy],[PreparedByDesignation],[ApprovedBy],[ApprovedByDesignation],[CheckedBy],[CheckedByDesignation],[Remarks],[EntryBy],[Currency],[ProductionNo])" &
                     " VALUES " &
                     "('" & currentPlanNo & "','" & TextBoxPlanningAt.Text & "','" & ComboBoxBuyer.Text & "','" & TextBoxFileNo.Text & "','" & DateTimePickerShipment.Value.Date & "','" & TextBoxOrderNo.Text & "','" & TextBoxPreparedBy.Text & "','" & TextBoxPreparedByDesignation.Text & "','" & TextBoxApprovedBy.Text & "','" & TextBoxApprovedByDesignation.Text & "','" & TextBoxCheckedBy.Text & "','" & TextBoxCheckedByDesignation.Text & "','" & TextBoxRemarks.Text & "','" & UserName & "','" & ComboBoxCurrency.Text & "','" & TextBoxProductionNo.Text & "');"

        Dim ItemLines() As String

        ' Stops at Count - 2 to leave out the new-row placeholder at the bottom of the grid. SN is
        ' the grid position plus one, and ShowExistingRecord orders by SN, so reloading restores
        ' this order.
        For j As Integer = 0 To DataGridView1.Rows.Count - 2

            ' Numeric columns go through Val, which keeps the leading number and gives 0 for
            ' non-numeric text ("12 pcs" gives 12, "abc" gives 0). Text columns go through
            ' QuoteLiteral so an embedded quote cannot end the literal.
            InsertText &= "INSERT INTO [scm_PlanningStyles](" &
                        "[PlanNo]," &
                        "[ProductCode]," &
                        "[StyleNo]," &
                        "[BuyerProposedDeliveryDate]," &
                        "[QTY]," &
                        "[FinishedGoodStock]," &
                        "[ProductionQuantity]," &
                        "[FactoryProposedDeliveryDate]," &
                        "[CTN]," &
                        "[PONo]," &
                        "[CBM]," &
                        "[PackingLength]," &
                        "[PackingHeight]," &
                        "[PackingWidth]," &
                        "[GrossWeight]," &
                        "[NetWeight]," &
                        "[RefNo]," &
                        "[SN]" &
                        ") VALUES(" &
                        "'" & currentPlanNo & "'," &
                        "'" & QuoteLiteral(DataGridView1.Item("dgvProductCode", j).Value) & "'," &
                        "'" & QuoteLiteral(DataGridView1.Item("StyleNo", j).Value) & "'," &
                        "'" & QuoteLiteral(DataGridView1.Item("BuyerProposedDeliveryDate", j).Value) & "'," &
                        "'" & Val(DataGridView1.Item("Qty", j).Value) & "'," &
                        "'" & Val(DataGridView1.Item("FinishedGoodStock", j).Value) & "'," &
                        "'" & Val(DataGridView1.Item("ProductionQuantity", j).Value) & "'," &
                        "'" & QuoteLiteral(DataGridView1.Item("FactoryProposedDeliveryDate", j).Value) & "'," &
                        "'" & Val(DataGridView1.Item("CTN", j).Value) & "'," &
                        "'" & QuoteLiteral(DataGridView1.Item("PONo", j).Value) & "'," &
                        "'" & Val(DataGridView1.Item("CBM", j).Value) & "'," &
                        "'" & QuoteLiteral(DataGridView1.Item("PackingLength", j).Value) & "'," &
                        "'" & QuoteLiteral(DataGridView1.Item("PackingHeight", j).Value) & "'," &
                        "'" & QuoteLiteral(DataGridView1.Item("PackingWidth", j).Value) & "'," &
                        "'" & Val(DataGridView1.Item("GrossWeight", j).Value) & "'," &
                        "'" & QuoteLiteral(DataGridView1.Item("NetWeight", j).Value) & "'," &
                         "'" & QuoteLiteral(DataGridView1.Item("RefNo", j).Value) & "'," &
                        "'" & j + 1 & "'" &
                        ");"

            'Cutting
            ItemLines = DataGridView1.Item("CuttingItems", j).Value.ToString.Split(vbNewLine)
            ' Each cell holds one line per item, each ending in a line break, so the last piece of
            ' the split is the remainder after the final break; UBound - 1 leaves it out. A
            ' placeholder cell "#######" splits into a single piece with UBound 0, and the loop
            ' body never runs.
            For i As Integer = 0 To UBound(ItemLines) - 1


                ' Fields are '#'-separated: 0 serial, 1 item name, 2 order qty, 3 production qty,
                ' 4 stock, 5 need, 6 total required, 7 production required. Each line must carry
                ' at least these eight fields for the reads below. A line with a blank name is
                ' skipped.
                If ItemLines(i).Split("#"c)(1) <> "" Then

                    ' Department 1, 2 and 3 stand for the cutting, swing and finishing cells.
                    ' ShowExistingRecord matches items back to cells by exactly these strings, so
                    ' both places must use the same text. NeedQty is stored from field 5 as it
                    ' stands. SN is the line's position in the cell, counting skipped lines.
                    InsertItemText &= "INSERT INTO [scm_PlanningItems](" &
                                    "[PlanNo]," &
                                    "[ProductCode]," &
                                    "[StyleNo]," &
                                    "[BuyerProposedDeliveryDate]," &
                                    "[DepartmentName]," &
                                    "[ItemName]," &
                                    "[OrderQty]," &
                                    "[ProductionQty]," &
                                    "[StockQty]," &
                                    "[NeedQty]," &
                                    "[TotalRequired]," &
                                    "[ProductionRequired]," &
                                    "[SN]" &
                                    ") VALUES(" &
                                    "'" & currentPlanNo & "'," &
                                    "'" & QuoteLiteral(DataGridView1.Item("dgvProductCode", j).Value) & "'," &
                                    "'" & QuoteLiteral(DataGridView1.Item("StyleNo", j).Value) & "'," &
                                    "'" & QuoteLiteral(DataGridView1.Item("BuyerProposedDeliveryDate", j).Value) & "'," &
                                    "'" & "Department 1" & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(1)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(2)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(3)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(4)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(5)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(6)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(7)) & "'," &
                                    "'" & i + 1 & "'" &
                                    ");"
                End If

            Next

            'Swing
            ItemLines = DataGridView1.Item("SwingItems", j).Value.ToString.Split(vbNewLine)
            ' Same line layout and rules as the cutting cell, stored under Department 2.
            For i As Integer = 0 To UBound(ItemLines) - 1


                If ItemLines(i).Split("#"c)(1) <> "" Then

                    InsertItemText &= "INSERT INTO [scm_PlanningItems](" &
                                    "[PlanNo]," &
                                    "[ProductCode]," &
                                    "[StyleNo]," &
                                    "[BuyerProposedDeliveryDate]," &
                                    "[DepartmentName]," &
                                    "[ItemName]," &
                                    "[OrderQty]," &
                                    "[ProductionQty]," &
                                    "[StockQty]," &
                                    "[NeedQty]," &
                                    "[TotalRequired]," &
                                    "[ProductionRequired]," &
                                    "[SN]" &
                                    ") VALUES(" &
                                    "'" & currentPlanNo & "'," &
                                   "'" & QuoteLiteral(DataGridView1.Item("dgvProductCode", j).Value) & "'," &
                                    "'" & QuoteLiteral(DataGridView1.Item("StyleNo", j).Value) & "'," &
                                    "'" & QuoteLiteral(DataGridView1.Item("BuyerProposedDeliveryDate", j).Value) & "'," &
                                    "'" & "Department 2" & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(1)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(2)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(3)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(4)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(5)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(6)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(7)) & "'," &
                                    "'" & i + 1 & "'" &
                                    ");"
                End If

            Next

            'Finishing
            ItemLines = DataGridView1.Item("FinishingItems", j).Value.ToString.Split(vbNewLine)
            ' Same again for the finishing cell, stored under Department 3.
            For i As Integer = 0 To UBound(ItemLines) - 1


                If ItemLines(i).Split("#"c)(1) <> "" Then

                    InsertItemText &= "INSERT INTO [scm_PlanningItems](" &
                                    "[PlanNo]," &
                                    "[ProductCode]," &
                                    "[StyleNo]," &
                                    "[BuyerProposedDeliveryDate]," &
                                    "[DepartmentName]," &
                                    "[ItemName]," &
                                    "[OrderQty]," &
                                    "[ProductionQty]," &
                                    "[StockQty]," &
                                    "[NeedQty]," &
                                    "[TotalRequired]," &
                                    "[ProductionRequired]," &
                                    "[SN]" &
                                    ") VALUES(" &
                                    "'" & currentPlanNo & "'," &
                                      "'" & QuoteLiteral(DataGridView1.Item("dgvProductCode", j).Value) & "'," &
                                    "'" & QuoteLiteral(DataGridView1.Item("StyleNo", j).Value) & "'," &
                                    "'" & QuoteLiteral(DataGridView1.Item("BuyerProposedDeliveryDate", j).Value) & "'," &
                                    "'" & "Department 3" & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(1)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(2)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(3)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(4)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(5)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(6)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(7)) & "'," &
                                    "'" & i + 1 & "'" &
                                    ");"
                End If

            Next


        Next

        ' One summary row per row of each department summary grid, tagged with the same department
        ' string as the detail items. Quantities go through Val, so text becomes 0.
        For j As Integer = 0 To DataGridViewCuttingSummary.Rows.Count - 1
            InsertItemSummaryText &= "Insert Into [scm_PlanningItemSummary]([PlanNo],[DepartmentName],[ItemName],[StockQty],[NeedQty],[RequiredProd]) Values (" &
                "'" & currentPlanNo & "'," &
                "'" & "Department 1" & "'," &
                "'" & QuoteLiteral(DataGridViewCuttingSummary.Item("CuttingItemSummary", j).Value) & "'," &
                "'" & Val(DataGridViewCuttingSummary.Item("CuttingStockSummary", j).Value) & "'," &
                "'" & Val(DataGridViewCuttingSummary.Item("CuttingNeedSummary", j).Value) & "'," &
                "'" & Val(DataGridViewCuttingSummary.Item("ProductionRequiredCuttingSummary", j).Value) & "'" &
                ");"
        Next

        For j As Integer = 0 To DataGridViewSwingSummary.Rows.Count - 1
            InsertItemSummaryText &= "Insert Into [scm_PlanningItemSummary]([PlanNo],[DepartmentName],[ItemName],[StockQty],[NeedQty],[RequiredProd]) Values (" &
                "'" & currentPlanNo & "'," &
                "'" & "Department 2" & "'," &
                "'" & QuoteLiteral(DataGridViewSwingSummary.Item("SwingItemSummary", j).Value) & "'," &
                "'" & Val(DataGridViewSwingSummary.Item("SwingStockSummary", j).Value) & "'," &
                "'" & Val(DataGridViewSwingSummary.Item("SwingNeedSummary", j).Value) & "'," &
                "'" & Val(DataGridViewSwingSummary.Item("ProductionRequiredSwingSummary", j).Value) & "'" &
                ");"
        Next

        For j As Integer = 0 To DataGridViewFinishingSummary.Rows.Count - 1
            InsertItemSummaryText &= "Insert Into [scm_PlanningItemSummary]([PlanNo],[DepartmentName],[ItemName],[StockQty],[NeedQty],[RequiredProd]) Values (" &
                "'" & currentPlanNo & "'," &
                "'" & "Department 3" & "'," &
                "'" & QuoteLiteral(DataGridViewFinishingSummary.Item("FinishingItemSummary", j).Value) & "'," &
                "'" & Val(DataGridViewFinishingSummary.Item("FinishingStockSummary", j).Value) & "'," &
                "'" & Val(DataGridViewFinishingSummary.Item("FinishingNeedSummary", j).Value) & "'," &
                "'" & Val(DataGridViewFinishingSummary.Item("ProductionRequiredFinishingSummary", j).Value) & "'" &
                ");"
        Next


        objcmd.CommandType = CommandType.Text
        ' Order matters: the final rows are inserted before the four draft deletes in the same
        ' batch, so a failure anywhere rolls back both and the draft survives. DescriptionText
        ' stays empty in this method.
        objcmd.CommandText = InsertText & InsertItemText & InsertItemSummaryText & DescriptionText & "Delete from scm_PlanningItemSummary_Draft Where PlanNo='" & currentPlanNo & "';" & "Delete from [scm_PlanningItems_Draft] where PlanNo='" & currentPlanNo & "';" & "Delete from [scm_PlanningStyles_Draft] where PlanNo='" & currentPlanNo & "';" & "Delete from [scm_Planning_Draft] where PlanNo='" & currentPlanNo & "';"

        ' Conn is opened only for this batch and closed on both paths below, so the next Open here
        ' or in the draft button does not meet an already open connection.
        Conn.Open()
        Dim tran As OleDb.OleDbTransaction = Conn.BeginTransaction()
        objcmd.Transaction = tran
        Try
            ' Runs the whole semicolon-separated batch on the one transaction assigned above; the
            ' commit follows only if every statement succeeded.
            RowEffected = objcmd.ExecuteNonQuery()
            tran.Commit()
        Catch ex As Exception
            ' Rollback is wrapped because it can itself throw, for example after the connection
            ' has failed; the error shown is still the original one.
            Try
                tran.Rollback()
            Catch
            End Try
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            ' Closing before leaving keeps the shared connection ready for the next attempt, and
            ' the form keeps everything the user entered.
            Conn.Close()
            Exit Sub
        End Try

        Conn.Close()

        Me.Cursor = Cursors.Default

        ' Only the shipment picker goes back to now. The rest of the form keeps the saved values,
        ' and the label switches to Final.
        DateTimePickerShipment.Value = Now

        LabelSaveAs.Text = "Final"

        MessageBox.Show("Record saved properly.", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)

        ComboBoxBuyer.Focus()

    End Sub

    ''' <summary>
    ''' Prepares a value for a quoted SQL literal. Concatenating with an empty string turns Nothing
    ''' into "", and each single quote is doubled, so O'Neil becomes O''Neil and is stored as
    ''' O'Neil.
    ''' </summary>
    Private Shared Function QuoteLiteral(value As Object) As String
        Dim text As String = value & ""
        Return text.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Builds the next plan number from the database clock: the year's last two digits, then a
    ''' six-digit, zero-padded count of this year's plan numbers in the final and draft tables plus
    ''' one. With 41 distinct numbers so far, count+1 is 42, and the right six characters of
    ''' '00000000'+'42' give 000042 after the year digits. Union removes duplicates, so a number
    ''' present in both tables counts once. The year test reads EntryOn.
    ''' </summary>
    Private Function getPlanNo() As String


        Return GetSingleData("scm_Planning", "PlanNo", "Select right(cast(year(getdate()) as char(4)),2)+ right('00000000' + cast(count(PlanNo)+1 as varchar(6)),6) as PlanNo from (Select PlanNo from scm_Planning where year(EntryOn)=year(getDate()) Union Select PlanNo from scm_Planning_Draft where year(EntryOn)=year(getDate()))t")

    End Function

    ''' <summary>
    ''' Returns True at the first problem, after showing a message and either focusing the buyer box
    ''' or selecting the bad row. Returns False when all checks pass. It checks the buyer, then each
    ''' real grid row for a style and a numeric quantity.
    ''' </summary>
    Private Function NotValidData() As Boolean

        NotValidData = False

        If ComboBoxBuyer.Text = "" Then
            MessageBox.Show("Provide Buyer Name", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            ComboBoxBuyer.Focus()
            Return NotValidData
        End If


        ' Count > 1 passes over a grid that holds only the new-row placeholder, and Count - 2
        ' below skips that placeholder.
        If DataGridView1.Rows.Count > 1 Then
            For j As Integer = 0 To DataGridView1.Rows.Count - 2

                ' A style cell that was never filled holds Nothing, which VB compares equal to "",
                ' so it fails here too.
                If DataGridView1.Item("StyleNo", j).Value = "" Then
                    MessageBox.Show("Select Style", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    NotValidData = True
                    DataGridView1.Rows(j).Selected = True

                    Exit For
                End If
                ' Thousand separators are removed in the cell itself, so "1,200" becomes "1200"
                ' both for this test and for the later Val, which would otherwise stop at the
                ' comma and read 1.
                DataGridView1.Item("Qty", j).Value = Replace(DataGridView1.Item("Qty", j).Value, ",", "")
                If Not IsNumeric(DataGridView1.Item("Qty", j).Value) Then
                    MessageBox.Show("Provide valid quantity", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    NotValidData = True
                    DataGridView1.Rows(j).Selected = True

                    Exit For
                End If

            Next
        End If
    End Function

    ''' <summary>
    ''' Any change of plan number, whether typed or set by the draft button, clears the grids and
    ''' the header boxes that clearValues covers, then loads the plan with that number if one
    ''' exists. frmshown is 0 during the load and 1 afterwards.
    ''' </summary>
    Private Sub TextBoxPlanNumber_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxPlanNumber.TextChanged
        clearValues()
        DataGridView1.Rows.Clear()
        DataGridViewCutting.Rows.Clear()
        DataGridViewSwing.Rows.Clear()
        DataGridViewFinishing.Rows.Clear()

        ' The shipment date is reset before loading; ShowExistingRecord overwrites it only when
        ' the stored date parses.
        DateTimePickerShipment.Value = Now()
        frmshown = 0
        ShowExistingRecord()
        frmshown = 1
    End Sub
    ''' <summary>
    ''' Clears the style grid and four header boxes only. Other header fields keep their earlier
    ''' values until a loaded record overwrites them.
    ''' </summary>
    Private Sub clearValues()

        DataGridView1.Rows.Clear()

        TextBoxFileNo.Text = ""
        TextBoxOrderNo.Text = ""
        TextBoxRemarks.Text = ""
        TextBoxProductionNo.Text = ""

    End Sub


    ''' <summary>
    ''' Gives each order row of the style whose department items are still empty the style's items
    ''' from scm_StyleItems (Raw for cutting, Sewing for swing, Finish for finishing), worked out as
    ''' the detail grids do: required = quantity × the item's RequiredQty, need = production
    ''' required − stock. Rows whose items were already set keep them.
    ''' </summary>
    Private Sub setStyleItems(ByVal StyleNo As Object)
        ' A blank style, as in the new-row placeholder, has no items to load.
        If Convert.ToString(StyleNo) = "" Then Exit Sub
        ' RequiredQty falls back to 0 when null. Stock is the ItemStockInHand of the first
        ' matching scm_Items row, or 0 when the item is not there.
        cmd = New OleDb.OleDbCommand("select Item, ItemType, coalesce(RequiredQty,0) as RequiredQty, coalesce((select top 1 ItemStockInHand from scm_Items Where ItemName=Item),0) as Stock from scm_StyleItems Where StyleNo=?", Conn)
        ' OleDb binds ? placeholders by position, so the parameter name is only a label.
        cmd.Parameters.AddWithValue("@StyleNo", Convert.ToString(StyleNo))
        da.SelectCommand = cmd
        ' Fill appends to an existing table, so the previous style's rows are cleared first. The
        ' StyleItems table is shared by every call of this method.
        If ds.Tables("StyleItems") IsNot Nothing Then ds.Tables("StyleItems").Clear()
        da.Fill(ds, "StyleItems")
        For r As Integer = 0 To DataGridView1.Rows.Count - 1
            ' Only real rows of this style are filled; rows of other styles are handled when the
            ' callers' loops reach them.
            If DataGridView1.Rows(r).IsNewRow OrElse Convert.ToString(DataGridView1.Item("StyleNo", r).Value) <> Convert.ToString(StyleNo) Then Continue For
            Dim Order As Double = Val(DataGridView1.Item("Qty", r).Value), Production As Double = Val(DataGridView1.Item("ProductionQuantity", r).Value)
            For Each Department As String() In {New String() {"CuttingItems", "Raw"}, New String() {"SwingItems", "Sewing"}, New String() {"FinishingItems", "Finish"}}
                ' A cell counts as empty when nothing is left after removing '#'. The "#######"
                ' placeholder from ShowExistingRecord is therefore filled, while typed or loaded
                ' items are kept.
                If Convert.ToString(DataGridView1.Item(Department(0), r).Value).Replace("#", "").Trim <> "" Then Continue For
                Dim Items As String = "", n As Integer = 0
                For Each Item As DataRow In ds.Tables("StyleItems").Select("ItemType='" & Department(1) & "'")
                    n += 1
                    ' Writes one line per item: serial, item, order, production, stock, need,
                    ' total required, production required, then a trailing '#' and CRLF. With
                    ' order 120, production 100, RequiredQty 2 and stock 30, the line is
                    ' 1#item#120#100#30#170#240#200#. Need is 100*2-30 and total is 120*2.
                    Items &= n & "#" & Item("Item") & "#" & Order & "#" & Production & "#" & Item("Stock") & "#" & Production * Item("RequiredQty") - Item("Stock") & "#" & Order * Item("RequiredQty") & "#" & Production * Item("RequiredQty") & "#" & vbCrLf
                Next
                ' With no items of this type, the cell is left as it was.
                If Items <> "" Then DataGridView1.Item(Department(0), r).Value = Items
            Next
        Next
    End Sub

    ''' <summary>
    ''' Loads the plan numbered in TextBoxPlanNumber, the saved plan when there is one, else its
    ''' draft: the header, the styles and each style's department items in the layout LoadDetails
    ''' reads, then the summaries. LabelSaveAs tells which of the two was found.
    ''' </summary>
    Private Sub ShowExistingRecord()
        Try
            LabelSaveAs.Text = ""
            ' The final tables are searched first, and Exit For stops after the first hit, so a
            ' number found in both loads as final.
            For Each Suffix As String In {"", "_Draft"}
                cmd = New OleDb.OleDbCommand("select * from scm_Planning" & Suffix & " Where PlanNo=?", Conn)
                cmd.Parameters.AddWithValue("@PlanNo", TextBoxPlanNumber.Text.Trim)
                da.SelectCommand = cmd
                If ds.Tables("PlanMaster") IsNot Nothing Then ds.Tables("PlanMaster").Clear()
                da.Fill(ds, "PlanMaster")
                ' No header with this number in these tables, so the draft tables are tried next.
                ' When neither has it, the form stays cleared and the label stays blank.
                If ds.Tables("PlanMaster").Rows.Count = 0 Then Continue For
                With ds.Tables("PlanMaster").Rows(0)
                    TextBoxPlanningAt.Text = .Item("PlanningAt") & ""
                    ComboBoxBuyer.Text = .Item("BuyerName") & ""
                    TextBoxFileNo.Text = .Item("FileNo") & ""
                    ' The picker keeps the now set by the TextChanged handler when the stored date
                    ' is null or does not parse.
                    If IsDate(.Item("ShipmentDate")) Then DateTimePickerShipment.Value = CDate(.Item("ShipmentDate"))
                    TextBoxOrderNo.Text = .Item("OrderNumber") & ""
                    TextBoxPreparedBy.Text = .Item("PreparedBy") & ""
                    TextBoxPreparedByDesignation.Text = .Item("PreparedByDesignation") & ""
                    TextBoxApprovedBy.Text = .Item("ApprovedBy") & ""
                    TextBoxApprovedByDesignation.Text = .Item("ApprovedByDesignation") & ""
                    TextBoxCheckedBy.Text = .Item("CheckedBy") & ""
                    TextBoxCheckedByDesignation.Text = .Item("CheckedByDesignation") & ""
                    TextBoxRemarks.Text = .Item("Remarks") & ""
                    ComboBoxCurrency.Text = .Item("Currency") & ""
                    TextBoxProductionNo.Text = .Item("ProductionNo") & ""
                End With
                For Each Detail As String In {"Styles", "Items"}
                    ' Styles also pull ProductName from scm_Products. Both detail queries are
                    ' ordered by SN, so rows come back in the order they were saved.
                    cmd = New OleDb.OleDbCommand("select *" & If(Detail = "Styles", ", (select top 1 ProductName from scm_Products p Where p.ProductCode=s.ProductCode) as ProductName", "") & " from scm_Planning" & Detail & Suffix & " s Where PlanNo=? order by SN", Conn)
                    cmd.Parameters.AddWithValue("@PlanNo", TextBoxPlanNumber.Text.Trim)
                    da.SelectCommand = cmd
                    If ds.Tables("Plan" & Detail) IsNot Nothing Then ds.Tables("Plan" & Detail).Clear()
                    da.Fill(ds, "Plan" & Detail)
                Next
                For Each Style As DataRow In ds.Tables("PlanStyles").Rows
                    ' SN is renumbered from the grid position rather than read from the table.
                    Dim r As Integer = DataGridView1.Rows.Add()
                    DataGridView1.Item("SN", r).Value = r + 1
                    DataGridView1.Item("dgvProductCode", r).Value = Style("ProductCode")
                    DataGridView1.Item("dgvProductName", r).Value = Style("ProductName")
                    DataGridView1.Item("Qty", r).Value = Style("QTY")
                    For Each Column As String In {"StyleNo", "BuyerProposedDeliveryDate", "FinishedGoodStock", "ProductionQuantity", "FactoryProposedDeliveryDate", "CTN", "PONo", "CBM", "PackingLength", "PackingHeight", "PackingWidth", "GrossWeight", "NetWeight", "RefNo"}
                        DataGridView1.Item(Column, r).Value = Style(Column)
                    Next
                    For Each Department As String() In {New String() {"CuttingItems", "Department 1"}, New String() {"SwingItems", "Department 2"}, New String() {"FinishingItems", "Department 3"}}
                        Dim Items As String = "", n As Integer = 0
                        For Each Item As DataRow In ds.Tables("PlanItems").Rows
                            ' An item belongs to this style row when its style number, buyer
                            ' proposed delivery date and department string all match as text;
                            ' product code is not compared.
                            If Item("StyleNo").ToString <> Style("StyleNo").ToString Or Item("BuyerProposedDeliveryDate").ToString <> Style("BuyerProposedDeliveryDate").ToString Or Item("DepartmentName").ToString <> Department(1) Then Continue For
                            n += 1
                            ' Rebuilds the same eight-field line that setStyleItems writes and the
                            ' save loops read, renumbering the serial from 1.
                            Items &= n & "#" & Item("ItemName") & "#" & Item("OrderQty") & "#" & Item("ProductionQty") & "#" & Item("StockQty") & "#" & Item("NeedQty") & "#" & Item("TotalRequired") & "#" & Item("ProductionRequired") & "#" & vbCrLf
                        Next
                        ' A department with no stored items gets seven '#' marks, which is eight
                        ' empty fields. setStyleItems treats that as empty, and the save loops
                        ' skip it.
                        DataGridView1.Item(Department(0), r).Value = If(Items = "", "#######", Items)
                    Next
                Next
                ' Called once all style rows are in the grid, once per department with its summary
                ' grid and detail column.
                ShowSummary(DataGridViewCuttingSummary, "CuttingItems")
                ShowSummary(DataGridViewSwingSummary, "SwingItems")
                ShowSummary(DataGridViewFinishingSummary, "FinishingItems")
                ' An empty suffix means the final tables were found; _Draft means the draft tables
                ' were.
                LabelSaveAs.Text = If(Suffix = "", "Final", "Draft")
                Exit For
            Next
        Catch ex As Exception
            ' An error only shows a message; whatever was loaded before the failure stays on the
            ' form.
            MessageBox.Show(ex.Message, mazedatech)
        End Try
    End Sub
End Class
