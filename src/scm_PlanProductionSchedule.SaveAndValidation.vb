' Saves a production schedule from the form's grid into scm_PlanningSchedule and
' scm_PlanningScheduleItems, with one master row per grid row and one item row per cutting, swing
' or finishing entry. The save handler first fills empty department cells from the style's items,
' then validates, asks for confirmation, picks a schedule number and queues every delete and
' insert as SQL text with positional values. All queued statements run in one transaction on the
' shared connection, so a save either replaces the whole schedule or leaves it as it was.
' Department cells hold lines of '#'-separated fields that setStyleItems writes and the save loops
' read back by position.
Imports System.Collections.Generic
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class scm_PlanProductionSchedule
    Inherits System.Windows.Forms.Form

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        ' The starting text is replaced by each queued statement before it runs; only the
        ' connection and, later, the transaction are kept.
        Dim cmdTemp As New OleDbCommand(SqlText, Conn)
        Dim i As Integer
        Dim ScheduleNo As String = TextBoxScheduleNo.Text
        Dim myInsertSchedule As String = "INSERT INTO [scm_PlanningSchedule]([ScheduleNo],[PlanNo],[StyleNo],[BuyerProposedDeliveryDate],[ProductionQuantityPrevious],[ScheduleQty],[ProductionStartDate],[ProductionEndDate],[Remarks],[EntryBy],[EntryOn],[ScheduleStatus],[ShipmentQty]) VALUES(?,?,?,?,?,?,?,?,?,?,getdate(),1,?)"
        Dim myInsertScheduleItems As String = "INSERT INTO [scm_PlanningScheduleItems]([ScheduleNo],[PlanNo],[StyleNo],[BuyerProposedDeliveryDate],[ItemName],[DepartmentName],[OrderQty],[ProductionQty],[ScheduleQty],[StockQty],[NeedQty],[TotalRequired],[ProductionRequired],[ScheduleRequiredQty],[SN]) VALUES(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
        ' Each entry pairs SQL with its values in placeholder order; OleDb binds "?" by position,
        ' so the value order must match the column list exactly.
        Dim statements As New List(Of KeyValuePair(Of String, String()))

        'Check if the Schedule is void
        If (GetSingleData("scm_PlanningSchedule", "ScheduleNo", "select top 1 ScheduleNo from scm_PlanningSchedule Where ScheduleNo='" & Replace(TextBoxScheduleNo.Text, "'", "''") & "' and ScheduleStatus=0")) <> "" Then
            ' A schedule stored with ScheduleStatus 0 stops the save before anything is queued;
            ' new master rows are always written with status 1.
            MessageBox.Show("The Schedule is Void, You can not Edit.", belnelor)
            Exit Sub
        End If

        'set cutting, swing, finishing items
        For i = 0 To DataGridView1.Rows.Count - 1
            ' Runs before validation so empty department cells are filled from the style's items;
            ' rows with no style return at once inside setStyleItems.
            setStyleItems(DataGridView1.Item("StyleNo", i).Value)
        Next

        SingleQuoteReplace(Me)

        ' NotValidData shows its own message and selects the bad row, so the handler just leaves.
        If NotValidData() Then Exit Sub

        If DataGridView1.Rows.Count < 1 Then Exit Sub
        If MessageBox.Show("Are you sure to save? ", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then Exit Sub

        'get master ScheduleNo
        If ScheduleNo = "" Then ScheduleNo = GetSingleData("scm_PlanningSchedule", "ScheduleNo", "select 'S' + right(cast(year(getdate()) as char(4)),2) + right('00000000' + cast(count(Distinct ScheduleNo)+1 as varchar(5)),6) as ScheduleNo  from scm_PlanningSchedule where year(EntryOn)=year(getDate())")

        ' A new number built above is 'S', the year's last two digits, then this year's count of
        ' distinct numbers plus one padded to six digits, so 41 existing numbers give a number
        ' ending 000042. Deleting that number's items and master first makes a re-save replace the
        ' schedule instead of adding rows beside it.
        statements.Add(New KeyValuePair(Of String, String())("Delete from [scm_PlanningScheduleItems] where ScheduleNo=?", SqlValues(ScheduleNo)))
        statements.Add(New KeyValuePair(Of String, String())("Delete from [scm_PlanningSchedule] where ScheduleNo=?", SqlValues(ScheduleNo)))

        'prepare Master
        For i = 0 To DataGridView1.Rows.Count - 1
            ' The three quantities go through Val, so blank or non-numeric cells are saved as 0;
            ' EntryOn comes from getdate() in the SQL, not from a parameter.
            statements.Add(New KeyValuePair(Of String, String())(myInsertSchedule, SqlValues(ScheduleNo, DataGridView1.Item("PlanNo", i).Value, DataGridView1.Item("StyleNo", i).Value, DataGridView1.Item("BuyerProposedDeliveryDate", i).Value, Val(DataGridView1.Item("ProductionQuantityPrevious", i).Value), Val(DataGridView1.Item("ScheduleQty", i).Value), DataGridView1.Item("ProductionStartDate", i).Value, DataGridView1.Item("ProductionEndDate", i).Value, DataGridView1.Item("Remarks", i).Value, UserName, Val(DataGridView1.Item("ShipmentQty", i).Value))))
        Next

        'prepare Items
        For i = 0 To DataGridView1.Rows.Count - 1

            ' Each line of a department cell is
            ' n#item#order#production#schedule#stock#need#total#production required#schedule
            ' required, as setStyleItems writes it; field 1 is the item name.
            Dim arr() As String = DataGridView1.Item("CuttingItems", i).Value.ToString.Split(vbCrLf)
            Dim j As Integer
            ' The bound stops one short of the last piece because every line ends with a line
            ' break, leaving an empty piece after it; two items give three pieces and j runs 0 to
            ' 1.
            For j = 0 To UBound(arr) - 1
                'if item found
                If arr(j).Split("#")(1) <> "" Then
                    ' Lines with an empty item name are skipped; fields 2 to 6 go in as text,
                    ' fields 7 to 9 pass through Val, and SN is j, the zero-based position in this
                    ' cell, so it restarts for each department.
                    statements.Add(New KeyValuePair(Of String, String())(myInsertScheduleItems, SqlValues(ScheduleNo, DataGridView1.Item("PlanNo", i).Value, DataGridView1.Item("StyleNo", i).Value, DataGridView1.Item("BuyerProposedDeliveryDate", i).Value, arr(j).Split("#")(1), "Department 1", arr(j).Split("#")(2), arr(j).Split("#")(3), arr(j).Split("#")(4), arr(j).Split("#")(5), arr(j).Split("#")(6), Val(arr(j).Split("#")(7)), Val(arr(j).Split("#")(8)), Val(arr(j).Split("#")(9)), j)))
                End If
            Next

            ' Same parsing for the swing cell, saved as "Department 2"; cutting above uses
            ' "Department 1" and finishing below "Department 3".
            arr = DataGridView1.Item("SwingItems", i).Value.ToString.Split(vbCrLf)
            For j = 0 To UBound(arr) - 1
                'if item found
                If arr(j).Split("#")(1) <> "" Then
                    statements.Add(New KeyValuePair(Of String, String())(myInsertScheduleItems, SqlValues(ScheduleNo, DataGridView1.Item("PlanNo", i).Value, DataGridView1.Item("StyleNo", i).Value, DataGridView1.Item("BuyerProposedDeliveryDate", i).Value, arr(j).Split("#")(1), "Department 2", arr(j).Split("#")(2), arr(j).Split("#")(3), arr(j).Split("#")(4), arr(j).Split("#")(5), arr(j).Split("#")(6), Val(arr(j).Split("#")(7)), Val(arr(j).Split("#")(8)), Val(arr(j).Split("#")(9)), j)))
                End If
            Next

            arr = DataGridView1.Item("FinishingItems", i).Value.ToString.Split(vbCrLf)
            For j = 0 To UBound(arr) - 1
                'if item found
                If arr(j).Split("#")(1) <> "" Then
                    statements.Add(New KeyValuePair(Of String, String())(myInsertScheduleItems, SqlValues(ScheduleNo, DataGridView1.Item("PlanNo", i).Value, DataGridView1.Item("StyleNo", i).Value, DataGridView1.Item("BuyerProposedDeliveryDate", i).Value, arr(j).Split("#")(1), "Department 3", arr(j).Split("#")(2), arr(j).Split("#")(3), arr(j).Split("#")(4), arr(j).Split("#")(5), arr(j).Split("#")(6), Val(arr(j).Split("#")(7)), Val(arr(j).Split("#")(8)), Val(arr(j).Split("#")(9)), j)))
                End If
            Next
        Next

        cmdTemp.CommandType = CommandType.Text

        ' The connection is open only around the batch and is closed on both the success and the
        ' error path.
        Conn.Open()
        Dim tran As OleDbTransaction = Conn.BeginTransaction()
        cmdTemp.Transaction = tran
        Try
            For Each statement As KeyValuePair(Of String, String()) In statements
                cmdTemp.CommandText = statement.Key
                ' The command is reused for every statement, so old parameters must be cleared or
                ' they would be bound ahead of the new values.
                cmdTemp.Parameters.Clear()
                For Each value As String In statement.Value
                    cmdTemp.Parameters.AddWithValue("?", value)
                Next
                i = cmdTemp.ExecuteNonQuery
            Next
            tran.Commit()
        Catch ex As Exception
            ' Rolling back also undoes the deletes, so a failed save leaves the previously saved
            ' schedule in place.
            tran.Rollback()
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try

        Conn.Close()

        Me.Cursor = Cursors.Default

        ' Showing the generated number makes a second save of the same form reuse it, which the
        ' deletes turn into an update.
        TextBoxScheduleNo.Text = ScheduleNo

        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
    End Sub

    ''' <summary>
    ''' Each value becomes a string through "" &amp;, so Nothing turns into an empty string and
    ''' every parameter, dates and Val results included, is bound as text.
    ''' </summary>
    Private Shared Function SqlValues(ByVal ParamArray values() As Object) As String()
        Dim result(values.Length - 1) As String
        For k As Integer = 0 To values.Length - 1
            result(k) = "" & values(k)
        Next
        Return result
    End Function

    Private Function NotValidData() As Boolean
        NotValidData = False

        ' The last grid row is left out of the checks, and a grid with at most one row is reported
        ' valid.
        If DataGridView1.Rows.Count > 1 Then
            For i As Integer = 0 To DataGridView1.Rows.Count - 2

                ' Stops at the first bad row, returning True with that row selected.
                If DataGridView1.Item("StyleNo", i).Value = "" Then
                    MessageBox.Show("Select Style", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    NotValidData = True : DataGridView1.Rows(i).Selected = True : Exit For
                End If

                'if qty is present remove the comma that is automatically generated, if not present, replace does not work.
                DataGridView1.Item("Qty", i).Value = Replace(DataGridView1.Item("Qty", i).Value, ",", "")
                If Not IsNumeric(DataGridView1.Item("Qty", i).Value) Then
                    MessageBox.Show("Provide valid quantity", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    NotValidData = True : DataGridView1.Rows(i).Selected = True : Exit For
                End If

            Next
        End If
    End Function

    ''' <summary>
    ''' Gives each schedule row of the style whose department items are still empty the style's
    ''' items from scm_StyleItems (Raw for cutting, Sewing for swing, Finish for finishing) in the
    ''' layout GetItems gives, worked out as the detail grids do: required = quantity × the item's
    ''' RequiredQty, need = schedule required − stock. Rows whose items were set keep them.
    ''' </summary>
    Private Sub setStyleItems(ByVal StyleNo As Object)
        If Convert.ToString(StyleNo) = "" Then Exit Sub
        ' Stock comes from the first scm_Items row with the same name; a missing RequiredQty or
        ' stock counts as 0.
        cmd = New OleDb.OleDbCommand("select Item, ItemType, coalesce(RequiredQty,0) as RequiredQty, coalesce((select top 1 ItemStockInHand from scm_Items Where ItemName=Item),0) as Stock from scm_StyleItems Where StyleNo=?", Conn)
        cmd.Parameters.AddWithValue("@StyleNo", Convert.ToString(StyleNo))
        da.SelectCommand = cmd
        ' Fill appends to an existing table, so the previous style's rows are cleared first or
        ' they would mix into this style's items.
        If ds.Tables("StyleItems") IsNot Nothing Then ds.Tables("StyleItems").Clear()
        da.Fill(ds, "StyleItems")
        For r As Integer = 0 To DataGridView1.Rows.Count - 1
            ' Every row of the style is filled in one call, so when rows share a style, the later
            ' calls from the save loop find those cells filled and skip them.
            If DataGridView1.Rows(r).IsNewRow OrElse Convert.ToString(DataGridView1.Item("StyleNo", r).Value) <> Convert.ToString(StyleNo) Then Continue For
            Dim Order As Double = Val(DataGridView1.Item("Qty", r).Value), Production As Double = Val(DataGridView1.Item("ProductionQuantity", r).Value), Schedule As Double = Val(DataGridView1.Item("ScheduleQty", r).Value)
            For Each Department As String() In {New String() {"CuttingItems", "Raw"}, New String() {"SwingItems", "Sewing"}, New String() {"FinishingItems", "Finish"}}
                ' A cell counts as empty when only '#' and blanks remain, so items already present
                ' are kept.
                If Convert.ToString(DataGridView1.Item(Department(0), r).Value).Replace("#", "").Trim <> "" Then Continue For
                Dim Items As String = "", n As Integer = 0
                For Each Item As DataRow In ds.Tables("StyleItems").Select("ItemType='" & Department(1) & "'")
                    n += 1
                    ' Order 100, production 60, schedule 40, RequiredQty 2 and stock 30 give
                    ' 1#X#100#60#40#30#50#200#120#80, the need being 40×2−30=50; the closing line
                    ' break is what the save loop's bound relies on.
                    Items &= n & "#" & Item("Item") & "#" & Order & "#" & Production & "#" & Schedule & "#" & Item("Stock") & "#" & Schedule * Item("RequiredQty") - Item("Stock") & "#" & Order * Item("RequiredQty") & "#" & Production * Item("RequiredQty") & "#" & Schedule * Item("RequiredQty") & vbCrLf
                Next
                ' A department with no items of its type keeps its empty cell, and the save then
                ' writes no item rows for it.
                If Items <> "" Then DataGridView1.Item(Department(0), r).Value = Items
            Next
        Next
    End Sub
End Class
