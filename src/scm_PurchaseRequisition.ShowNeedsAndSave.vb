Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Class scm_PurchaseRequisition

    ''' <summary>
    ''' Puts the needs of an item requisition, a production schedule or a sales order into the
    ''' list to pick from (DataGridView2), with each item's stock at the place.
    ''' </summary>
    Private Sub ShowNeeds(ByVal Source As String, ByVal SqlNeeds As String, ByVal Key As String)
        Try
            ' Each need row is joined to scm_Items by code, so a need whose InventoryCode has no
            ' item row drops out of the list. SqlNeeds must return InventoryCode, OrderQuantity,
            ' OrderWeight and OrderSize, and must have exactly one ? placeholder, which receives
            ' Key.
            Dim s As String = StockSuffix(ComboBoxRequisitionFrom.Text)
            ' The suffix from the place is appended to the three stock column names, so which
            ' stock columns are read depends on ComboBoxRequisitionFrom. Coalesce turns a null
            ' stock into 0. LastPRate is the unit price on the item's purchase order detail with
            ' the highest PurchaseOrderNumber, and it is null if the item was never ordered.
            cmd = New OleDbCommand("select n.InventoryCode, n.OrderQuantity, n.OrderWeight, n.OrderSize, i.ItemName, i.ItemCategory, i.ItemThickness, i.ItemUnitCost, (select top 1 ItemUnitPrice from scm_PurchaseOrderDetails pd Where pd.InventoryCode=n.InventoryCode Order by pd.PurchaseOrderNumber desc) as LastPRate, coalesce(i.ItemStockInHand" & s & ",0) as ItemStockInHand, coalesce(i.ItemStockInHandWeight" & s & ",0) as ItemStockInHandWeight, coalesce(i.ItemStockInHandSize" & s & ",0) as ItemStockInHandSize from (" & SqlNeeds & ") n join scm_Items i on i.ItemCode=n.InventoryCode", Conn)
            ' OleDb placeholders are positional, so the name "@Key" is not matched; the value
            ' simply fills the single ? in SqlNeeds.
            cmd.Parameters.AddWithValue("@Key", Key)
            da.SelectCommand = cmd
            ' Clearing before Fill stops rows of earlier searches from piling up.
            ' ButtonAddItems_Click later reads cost and last rate from this table, so it only
            ' finds items from the latest search.
            If ds.Tables("RequisitionNeeds") IsNot Nothing Then ds.Tables("RequisitionNeeds").Clear()
            da.Fill(ds, "RequisitionNeeds")
            ' The pick list is replaced, not appended to, so needs from an earlier search must be
            ' added to the lines before searching again.
            DataGridView2.Rows.Clear()
            For Each Need As DataRow In ds.Tables("RequisitionNeeds").Rows
                Dim n As Integer = DataGridView2.Rows.Add()
                ' SN is 1-based: grid row 0 shows 1.
                DataGridView2.Item("SN1", n).Value = n + 1
                ' Tags the row with where the need came from; Source "Schedule" with Key "12"
                ' gives "Schedule#12".
                DataGridView2.Item("Requisition1", n).Value = Source & "#" & Key
                DataGridView2.Item("InventoryCode1", n).Value = Need("InventoryCode")
                DataGridView2.Item("ItemName1", n).Value = Need("ItemName")
                DataGridView2.Item("ItemCategory1", n).Value = Need("ItemCategory")
                DataGridView2.Item("ItemThickness1", n).Value = Need("ItemThickness")
                DataGridView2.Item("OrderQuantity1", n).Value = Need("OrderQuantity")
                DataGridView2.Item("StockQuantity1", n).Value = Need("ItemStockInHand")
                DataGridView2.Item("OrderWeight1", n).Value = Need("OrderWeight")
                DataGridView2.Item("StockWeight1", n).Value = Need("ItemStockInHandWeight")
                DataGridView2.Item("OrderSize1", n).Value = Need("OrderSize")
                DataGridView2.Item("StockSize1", n).Value = Need("ItemStockInHandSize")
            Next
        Catch ex As Exception
            ' On any failure the message is shown and the pick list may be left partly filled.
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub TextBoxItemRequisitionNo_TextChanged(sender As Object, e As EventArgs) Handles TextBoxItemRequisitionNo.TextChanged
        ' An empty number is ignored, so clearing the box (as the place combo does) runs no query.
        If TextBoxItemRequisitionNo.Text = "" Then Exit Sub
        ShowNeeds("Item Requisition", "select InventoryCode, OrderQuantity, OrderWeight, OrderSize from scm_ItemRequisitionDetails where RequisitionNumber=?", TextBoxItemRequisitionNo.Text)
    End Sub

    ''' <summary>
    ''' A schedule needs what its items require (by item, over its styles and departments).
    ''' </summary>
    Private Sub TextBoxSearchProductionScheduleNo_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchProductionScheduleNo.TextChanged
        If TextBoxSearchProductionScheduleNo.Text = "" Then Exit Sub
        TextBoxProductionSchedule.Text = TextBoxSearchProductionScheduleNo.Text
        ' Schedule items are matched to scm_Items by ItemName, not code, then summed per code. Two
        ' schedule rows for the same item needing 10 and 5 give one need of 15. Weight and size
        ' needs are 0.
        ShowNeeds("Schedule", "select i.ItemCode as InventoryCode, sum(s.ScheduleRequiredQty) as OrderQuantity, 0 as OrderWeight, 0 as OrderSize from scm_PlanningScheduleItems s join scm_Items i on i.ItemName=s.ItemName where s.ScheduleNo=? group by i.ItemCode", TextBoxSearchProductionScheduleNo.Text)
    End Sub

    ''' <summary>
    ''' A sales order needs its styles' items: each style item's required quantity per piece times
    ''' the pieces ordered. Without an order number the sales orders are listed to pick from.
    ''' </summary>
    Private Sub ButtonSearchSalesOrder_Click(sender As Object, e As EventArgs) Handles ButtonSearchSalesOrder.Click
        ' Without an order number, sales orders from the start of DateFrom through 23:59:59.999 of
        ' DateTo are listed, and no needs are loaded.
        If TextBoxSalesOrderNo.Text = "" Then
            Dim FGS As New FormGeneralSearch
            gSearchValue = ""
            FGS.PassQuery("select SalesOrderNumber, SalesOrderTo, SalesOrderDate, SalesOrderStatus, SalesOrderNetPayable from scm_SalesOrder where SalesOrderDate>='" & DateTimePickerDateFrom.Value.Date & "' and SalesOrderDate<='" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.999") & "'")
            Exit Sub
        End If
        ' Each style item's per-piece need is multiplied by the pieces ordered and summed per
        ' item. An item needing 2 per piece on a 50-piece line and 1 per piece on a 30-piece line
        ' gives 2*50+1*30 = 130. A null RequiredWeight counts as 0.
        ShowNeeds("Sales Order", "select si.ItemCode as InventoryCode, sum(si.RequiredQty * o.OrderQuantity) as OrderQuantity, sum(coalesce(si.RequiredWeight,0) * o.OrderQuantity) as OrderWeight, 0 as OrderSize from scm_SalesOrderItems o join scm_StyleItems si on si.StyleNo=o.StyleNo where o.SalesOrderNumber=? group by si.ItemCode", TextBoxSalesOrderNo.Text)
    End Sub

    Private Sub ButtonSearch1_Click(sender As Object, e As EventArgs) Handles ButtonSearch1.Click
        Dim FGS As New FormGeneralSearch
        gSearchValue = ""
        FGS.PassQuery("select RequisitionNumber, RequisitionFrom, RequisitionDate, RequisitionPreparedBy, RequisitionStatus from scm_ItemRequisitionMaster where RequisitionDate>='" & DateTimePickerDateFrom.Value.Date & "' and RequisitionDate<='" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.999") & "'")
    End Sub

    Private Sub ButtonSearch1_GotFocus(sender As Object, e As EventArgs) Handles ButtonSearch1.GotFocus
        gSearchValue &= "#"
        ' Appending "#" guarantees that Split yields at least one part; the text before the first
        ' "#" is taken as the chosen number. Setting the box fires its TextChanged, which loads
        ' the needs. Resetting gSearchValue keeps a later focus from reusing the value.
        If gSearchValue.Split("#"c)(0) <> "" Then TextBoxItemRequisitionNo.Text = gSearchValue.Split("#"c)(0)
        gSearchValue = ""
    End Sub

    Private Sub ButtonProductionScheduleNo_Click(sender As Object, e As EventArgs) Handles ButtonProductionScheduleNo.Click
        Dim FGS As New FormGeneralSearch
        gSearchValue = ""
        ' Only schedules with a null status or status 1 are offered.
        FGS.PassQuery("select ScheduleNo, PlanNo, StyleNo, ScheduleQty, ProductionStartDate, ProductionEndDate from scm_PlanningSchedule where ScheduleStatus is null or ScheduleStatus=1")
    End Sub

    Private Sub ButtonProductionScheduleNo_GotFocus(sender As Object, e As EventArgs) Handles ButtonProductionScheduleNo.GotFocus
        gSearchValue &= "#"
        ' Same pattern as the requisition search: the first "#" field becomes the schedule number,
        ' and its TextChanged loads the needs.
        If gSearchValue.Split("#"c)(0) <> "" Then TextBoxSearchProductionScheduleNo.Text = gSearchValue.Split("#"c)(0)
        gSearchValue = ""
    End Sub

    Private Sub ComboBoxRequisitionFrom_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxRequisitionFrom.SelectedIndexChanged
        ' The stock shown is the place's, so the needs are picked again.
        TextBoxItemRequisitionNo.Text = ""
        TextBoxSearchProductionScheduleNo.Text = ""
        DataGridView2.Rows.Clear()
    End Sub

    ''' <summary>
    ''' The needs with a quantity become the requisition's lines; an item already there adds up.
    ''' </summary>
    Private Sub ButtonAddItems_Click(sender As Object, e As EventArgs) Handles ButtonAddItems.Click
        For Each Need As DataGridViewRow In DataGridView2.Rows
            ' Rows are skipped if they are the new row, have a blank name, or have a quantity of 0
            ' or less (Val of blank text is 0). Items found by code arrive with 0, so a quantity
            ' must be typed first.
            If Need.IsNewRow OrElse Need.Cells("ItemName1").Value & "" = "" OrElse Val(Need.Cells("OrderQuantity1").Value & "") <= 0 Then Continue For
            ' Lines are merged by InventoryCode. If a line holds 40 and the need is 15, the line
            ' becomes 55 and its Requisition gets ",Schedule#12" appended. Weight and size are not
            ' merged; only the first need's values stay.
            Dim Line As DataGridViewRow = DataGridView1.Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(r) Not r.IsNewRow AndAlso r.Cells("InventoryCode").Value & "" = Need.Cells("InventoryCode1").Value & "")
            If Line IsNot Nothing Then
                Line.Cells("OrderQuantity").Value = Val(Line.Cells("OrderQuantity").Value & "") + Val(Need.Cells("OrderQuantity1").Value & "")
                Line.Cells("Requisition").Value = Line.Cells("Requisition").Value & "," & Need.Cells("Requisition1").Value
                Continue For
            End If
            Dim i As Integer = DataGridView1.Rows.Add()
            ' The new line's SN is its grid index plus one, so SN follows row order at the time of
            ' adding.
            DataGridView1.Item("SN", i).Value = i + 1
            DataGridView1.Item("Requisition", i).Value = Need.Cells("Requisition1").Value
            DataGridView1.Item("InventoryCode", i).Value = Need.Cells("InventoryCode1").Value
            DataGridView1.Item("ItemName", i).Value = Need.Cells("ItemName1").Value
            DataGridView1.Item("ItemCategory", i).Value = Need.Cells("ItemCategory1").Value
            DataGridView1.Item("ItemThickness", i).Value = Need.Cells("ItemThickness1").Value
            DataGridView1.Item("OrderQuantity", i).Value = Need.Cells("OrderQuantity1").Value
            DataGridView1.Item("StockQuantity", i).Value = Need.Cells("StockQuantity1").Value
            DataGridView1.Item("OrderWeight", i).Value = Need.Cells("OrderWeight1").Value
            DataGridView1.Item("StockWeight", i).Value = Need.Cells("StockWeight1").Value
            DataGridView1.Item("OrderSize", i).Value = Need.Cells("OrderSize1").Value
            DataGridView1.Item("StockSize", i).Value = Need.Cells("StockSize1").Value
            ' The item's cost and last purchase rate came with the needs.
            Dim Item As DataRow = ds.Tables("RequisitionNeeds").Rows.Cast(Of DataRow).FirstOrDefault(Function(r) r("InventoryCode") & "" = Need.Cells("InventoryCode1").Value & "")
            ' If a later search replaced RequisitionNeeds without this item, the lookup misses and
            ' UnitPrice and LastPRate stay empty.
            If Item IsNot Nothing Then
                DataGridView1.Item("UnitPrice", i).Value = Item("ItemUnitCost")
                DataGridView1.Item("LastPRate", i).Value = Item("LastPRate")
            End If
            ' The need-by date is the required date picker's value at the moment of adding, not at
            ' saving.
            DataGridView1.Item("NeedByDate", i).Value = DateTimePickerRequiredDate.Value.Date
        Next
    End Sub

    Private Sub ButtonClearItems_Click(sender As Object, e As EventArgs) Handles ButtonClearItems.Click
        DataGridView1.Rows.Clear()
    End Sub

    Private Sub TextBoxItemCodeS_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxItemCodeS.KeyUp
        ' Only Enter with a non-blank code searches.
        If e.KeyCode <> Keys.Enter OrElse TextBoxItemCodeS.Text.Trim = "" Then Exit Sub
        ' The item comes in with zero quantities, so it only becomes a line after a quantity is
        ' entered in the pick list.
        ShowNeeds("Item", "select ItemCode as InventoryCode, 0 as OrderQuantity, 0 as OrderWeight, 0 as OrderSize from scm_Items where ItemCode=?", TextBoxItemCodeS.Text.Trim)
        ' ShowNeeds replaces the pick list, so an empty list means no item matched the code, or
        ' the query failed.
        If DataGridView2.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow) = 0 Then
            MessageBox.Show("Item did not found.", belnelor)
        Else
            ' The box is cleared only on success, leaving a wrong code in place for correction.
            TextBoxItemCodeS.Text = ""
        End If
    End Sub

    Private Sub TextBoxItemCodeS_TextChanged(sender As Object, e As EventArgs) Handles TextBoxItemCodeS.TextChanged
        TextBoxItemCodeS.BackColor = If(TextBoxItemCodeS.Text = "", Drawing.Color.White, Drawing.Color.LightYellow)
    End Sub

    ''' <summary>
    ''' Saves the requisition with its lines (the lines' quantities to purchase); approved, it is
    ''' what the supplier selection takes.
    ''' </summary>
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        ' A shown number means this requisition was saved already, so each form entry is saved
        ' only once.
        If TextBoxRequisitionNumber.Text <> "" Then
            MessageBox.Show("Requisition already saved.", belnelor)
            Exit Sub
        End If
        ' Only lines with a quantity above 0 are saved; a line with just weight or size is
        ' dropped.
        Dim Lines = DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow AndAlso Val(r.Cells("OrderQuantity").Value & "") > 0).ToList()
        If Lines.Count = 0 Then
            MessageBox.Show("Add Items", belnelor)
            Exit Sub
        End If
        If MessageBox.Show("Do you want to save the purchase requisition?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then Exit Sub
        ' The number is "PR", two-digit year, two-digit month, then this month's requisition count
        ' plus one padded to five digits. With 41 saved this month, the sequence part is 00042.
        ' Year and month come from the database server's clock.
        Dim Number As String = GetSingleData("scm_PurchaseRequisitionMaster", "RequisitionNo", "select 'PR' + right(cast(year(getdate()) as char(4)),2)+ right('0' + cast(month(getdate()) as varchar(2)),2)+ right('00000' + cast(count(RequisitionNumber)+1 as varchar(5)),5) as RequisitionNo from scm_PurchaseRequisitionMaster where year(RequisitionDate)=year(getDate()) and month(RequisitionDate)=month(getDate())")
        ' One command carries the master insert followed by every detail insert, so RunStatements
        ' executes them together.
        Dim Command As New OleDbCommand("", Conn)
        Dim Sql As String = "INSERT INTO scm_PurchaseRequisitionMaster (RequisitionNumber, RequisitionFrom, RequisitionDate, RequisitionPreparedBy, RequisitionStatus, RequisitionApprovedBy) VALUES (?,?,?,?,?,?);"
        ' Values are added in column order because the ? placeholders are bound by position.
        For Each Value As Object In {Number, ComboBoxRequisitionFrom.Text, DateTimePickerRequisitionDate.Value.Date, TextBoxRequisitionPreparedBy.Text, ComboBoxRequisitionStatus.Text, TextBoxRequisitionApprovedBy.Text}
            Command.Parameters.AddWithValue("?", Value)
        Next
        For Each Line As DataGridViewRow In Lines
            Sql &= "INSERT INTO scm_PurchaseRequisitionDetails (RequisitionNumber, SN, InventoryCode, OrderQuantity, OrderWeight, OrderSize) VALUES (?,?,?,?,?,?);"
            ' SN is the line's 1-based position among the filtered Lines, not the grid's SN cell,
            ' so skipped rows leave no gaps.
            For Each Value As Object In {Number, Lines.IndexOf(Line) + 1, Line.Cells("InventoryCode").Value & "", Val(Line.Cells("OrderQuantity").Value & ""), Val(Line.Cells("OrderWeight").Value & ""), Val(Line.Cells("OrderSize").Value & "")}
                Command.Parameters.AddWithValue("?", Value)
            Next
        Next
        Command.CommandText = Sql
        ' If RunStatements reports failure, no number is shown, so the requisition can be saved
        ' again.
        If Not RunStatements(Command) Then Exit Sub
        ' Showing the number is what blocks a second save of the same lines.
        TextBoxRequisitionNumber.Text = Number
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
    End Sub
End Class
