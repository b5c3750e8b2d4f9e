Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class scm_SupplierSelection

    ''' <summary>
    ''' Fills the suppliers, the items the code search and name combo pick from, and the preparer.
    ''' </summary>
    Private Sub scm_SupplierSelection_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Loads every party, ordered by name, as the supplier list; PopulateComboV2 gets the
        ' table, the display column and the value column.
        da.SelectCommand = New OleDbCommand("SELECT PARTY_CODE, PARTY_NAME FROM PARTY order by PARTY_NAME", Conn)
        ' DataAdapter.Fill appends to an existing table, so the table is emptied first; otherwise
        ' a second load would repeat every supplier.
        If ds.Tables("SelectionSupplier") IsNot Nothing Then ds.Tables("SelectionSupplier").Clear()
        da.Fill(ds, "SelectionSupplier")
        PopulateComboV2(ComboBoxSupplier, ds.Tables("SelectionSupplier"), "PARTY_NAME", "PARTY_CODE")
        ' Text is blanked so no supplier looks chosen, and ComboBoxSupplier_LostFocus exits while
        ' the box is empty.
        ComboBoxSupplier.Text = ""
        FillProductList()
        ' Central is only a default: a value already in the box is kept, and it later decides the
        ' requisition search and the stock columns.
        If ComboBoxSelectionFrom.Text = "" Then ComboBoxSelectionFrom.Text = "Central"
        TextBoxSelectionPreparedBy.Text = UserName
        TextBoxSelectionPreparedByDesignation.Text = UserDesignation
    End Sub

    Private Sub scm_SupplierSelection_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' CellValueChanged runs its code and price lookups only when this is 1, so cell values set
        ' before the form is first shown trigger none of them.
        frmshown = 1
    End Sub

    Private Sub FillProductList()
        ' Only active items are listed, and coalesce turns missing stock into 0. The
        ' RECEIVINGPRODUCT table feeds the name combo and every name or code lookup that fills a
        ' line.
        da.SelectCommand = New OleDbCommand("select ItemCode, ItemName, ItemCategory, ItemThickness, ItemDescription, ItemUnitCost, coalesce(ItemStockInHand,0) as ItemStockInHand, coalesce(ItemStockInHandWeight,0) as ItemStockInHandWeight, coalesce(ItemStockInHandSize,0) as ItemStockInHandSize from scm_Items Where ItemActive=1", Conn)
        If ds.Tables("RECEIVINGPRODUCT") IsNot Nothing Then ds.Tables("RECEIVINGPRODUCT").Clear()
        da.Fill(ds, "RECEIVINGPRODUCT")
        PopulateComboV2(ComboBoxProductName, ds.Tables("RECEIVINGPRODUCT"), "ItemName", "ItemCode")
    End Sub

    Private Sub TextBoxItemCodeS_TextChanged(sender As Object, e As EventArgs) Handles TextBoxItemCodeS.TextChanged
        ' Marks the code box light yellow while it holds text and white when it is empty.
        TextBoxItemCodeS.BackColor = If(TextBoxItemCodeS.Text = "", Drawing.Color.White, Drawing.Color.LightYellow)
    End Sub

    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        ' Hidden first, so editing any column other than ItemName never leaves the overlay
        ' showing.
        ComboBoxProductName.Visible = False
        If DataGridView1.CurrentCell Is Nothing OrElse DataGridView1.CurrentCellAddress.X <> DataGridView1.Columns("ItemName").Index Then Exit Sub
        ComboBoxProductName.Text = e.Control.Text
        ' The combo is reparented to the grid's container, so its location is the grid's location
        ' plus the cell offset. A grid at (10, 50) with a cell at (120, 44) puts it at (130, 94).
        ComboBoxProductName.Parent = DataGridView1.Parent
        ComboBoxProductName.Location = DataGridView1.Location + DataGridView1.GetCellDisplayRectangle(DataGridView1.Columns("ItemName").Index, DataGridView1.CurrentCell.RowIndex, False).Location
        ComboBoxProductName.Visible = True
        ' Remembers the row, so ComboBoxProductName_LostFocus writes to the row that was being
        ' edited even after the current cell has moved.
        DatagridProductNameRow = DataGridView1.CurrentCell.RowIndex
        ComboBoxProductName.BringToFront()
        ComboBoxProductName.Focus()
    End Sub

    ''' <summary>
    ''' The item picked over the name cell fills its line, as the code search fills a new one.
    ''' </summary>
    Private Sub ComboBoxProductName_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxProductName.LostFocus
        ComboBoxProductName.Visible = False
        ' Single quotes are doubled for the DataTable filter, so a name such as O'Brien Pipe
        ' matches as O''Brien Pipe.
        foundRows = ds.Tables("RECEIVINGPRODUCT").Select("ItemName='" & Replace(ComboBoxProductName.Text, "'", "''") & "'")
        ' Nothing is written when the text names no active item, or when the remembered row no
        ' longer exists because rows were removed.
        If foundRows.Length = 0 OrElse DatagridProductNameRow >= DataGridView1.Rows.Count Then Exit Sub
        ' Choosing the name the row already holds changes nothing, so stock and price already on
        ' the line are not reset.
        If DataGridView1.Item("ItemName", DatagridProductNameRow).Value & "" = ComboBoxProductName.Text Then Exit Sub
        For index As Integer = 0 To DataGridView1.Rows.Count - 1
            ' The same item on any other row cancels the choice, so each item stays on at most one
            ' line.
            If index <> DatagridProductNameRow AndAlso DataGridView1.Item("ItemName", index).Value & "" = ComboBoxProductName.Text Then Exit Sub
        Next
        ' The placeholder row cannot hold values until it is committed. Rows.Add returns the index
        ' of the new row, which is the placeholder's old index.
        If DataGridView1.Rows(DatagridProductNameRow).IsNewRow Then DatagridProductNameRow = DataGridView1.Rows.Add()
        ' SN is one-based, so row index 0 is shown as 1.
        DataGridView1.Item("SN", DatagridProductNameRow).Value = DatagridProductNameRow + 1
        DataGridView1.Item("InventoryCode", DatagridProductNameRow).Value = foundRows(0).Item("ItemCode")
        DataGridView1.Item("ItemName", DatagridProductNameRow).Value = foundRows(0).Item("ItemName")
        DataGridView1.Item("ItemCategory", DatagridProductNameRow).Value = foundRows(0).Item("ItemCategory")
        DataGridView1.Item("ItemThickness", DatagridProductNameRow).Value = foundRows(0).Item("ItemThickness")
        DataGridView1.Item("StockQuantity", DatagridProductNameRow).Value = foundRows(0).Item("ItemStockInHand")
        DataGridView1.Item("StockWeight", DatagridProductNameRow).Value = foundRows(0).Item("ItemStockInHandWeight")
        DataGridView1.Item("StockSize", DatagridProductNameRow).Value = foundRows(0).Item("ItemStockInHandSize")
        DataGridView1.Item("UnitPrice", DatagridProductNameRow).Value = foundRows(0).Item("ItemUnitCost")
    End Sub

    ''' <summary>
    ''' The supplier chosen goes to the line being worked on (every line, when none is).
    ''' </summary>
    Private Sub ComboBoxSupplier_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxSupplier.LostFocus
        ' An empty supplier box changes no line.
        If ComboBoxSupplier.Text = "" Then Exit Sub
        ' With a real line current, only that line gets the supplier. When the current row is
        ' missing or is the placeholder, every line gets it, so three lines all take the same
        ' supplier.
        If DataGridView1.CurrentRow IsNot Nothing AndAlso Not DataGridView1.CurrentRow.IsNewRow Then
            DataGridView1.CurrentRow.Cells("Supplier").Value = ComboBoxSupplier.Text
        Else
            For Each Line As DataGridViewRow In DataGridView1.Rows
                If Not Line.IsNewRow Then Line.Cells("Supplier").Value = ComboBoxSupplier.Text
            Next
        End If
    End Sub

    Private Sub DataGridView1_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        ' The SN of a row is reset to its position each time the row is entered.
        DataGridView1.Item("SN", e.RowIndex).Value = e.RowIndex + 1
    End Sub

    Private Sub DataGridView1_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        ' Numbering is rebuilt after a removal: deleting the second of three lines turns the third
        ' line's SN from 3 to 2. The placeholder row gets no number.
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            If Not DataGridView1.Rows(i).IsNewRow Then DataGridView1.Item("SN", i).Value = i + 1
        Next
    End Sub

    Private Sub DataGridView1_Scroll(sender As Object, e As ScrollEventArgs) Handles DataGridView1.Scroll
        ' After a scroll the overlay would no longer sit over its cell, so it is hidden.
        ComboBoxProductName.Visible = False
    End Sub

    Private Sub DataGridView1_Sorted(sender As Object, e As EventArgs) Handles DataGridView1.Sorted
        ' Sorting moves rows away from the remembered index, so the overlay is hidden.
        ComboBoxProductName.Visible = False
    End Sub

    Private Sub LabelRemoveItem_Click(sender As Object, e As EventArgs) Handles LabelRemoveItem.Click
        ' DataGridView does not allow removing the uncommitted new row, so the placeholder is
        ' skipped.
        If DataGridView1.CurrentRow IsNot Nothing AndAlso Not DataGridView1.CurrentRow.IsNewRow Then DataGridView1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)
    End Sub

    Private Sub ButtonStockStatus_Click(sender As Object, e As EventArgs) Handles ButtonStockStatus.Click
        Dim s As String = StockSuffix(ComboBoxSelectionFrom.Text)
        Dim f As New FormGeneralSearch
        ' The suffix from StockSuffix is appended to each stock column name, so the query reads
        ' that warehouse's stock columns; coalesce shows 0 for missing stock.
        f.PassQuery("select ItemCode, ItemName, coalesce(ItemStockInHand" & s & ",0) as ItemStockInHand, coalesce(ItemStockInHandWeight" & s & ",0) as ItemStockInHandWeight, coalesce(ItemStockInHandSize" & s & ",0) as ItemStockInHandSize from scm_Items Where ItemActive = 1")
    End Sub

    Private Sub ButtonSearch_Click(sender As Object, e As EventArgs) Handles ButtonSearch.Click
        Dim f As New FormGeneralSearch
        ' Cleared before the search opens, so ButtonSearch_GotFocus only sees a value chosen in
        ' this search.
        gSearchValue = ""
        ' The upper bound takes the whole To day up to 23:59:59.999, not only its midnight.
        f.PassQuery("select [SelectionNumber],[SelectionDate],[SelectionPreparedBy],[SelectionStatus],[SelectionApprovedBy] from [scm_SupplierSelectionMaster] where [SelectionDate]>='" & DTPFrom.Value.Date & "' and [SelectionDate]<='" & CDate(DTPTo.Value.Date & " 23:59:59.999") & "'")
    End Sub

    Private Sub ButtonSearch_GotFocus(sender As Object, e As EventArgs) Handles ButtonSearch.GotFocus
        ' Appending "#" means Split always returns at least one field, and the first field is the
        ' selection number. An empty pick gives "#", so the number box is left as it was.
        gSearchValue &= "#"
        If gSearchValue.Split("#"c)(0) <> "" Then TextBoxSelectionNumber.Text = gSearchValue.Split("#"c)(0)
        ' Cleared, so a later focus on the button does not reload the same selection.
        gSearchValue = ""
    End Sub

    Private Sub ButtonClear_Click(sender As Object, e As EventArgs) Handles ButtonClear.Click
        ' Setting the number to "" loads nothing, since TextBoxSelectionNumber_TextChanged exits
        ' on empty text.
        TextBoxSelectionNumber.Text = ""
        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()
        ' Blanking the requisition number raises its TextChanged handler, which empties
        ' DataGridView2 and calls ShowExistingRecords with an empty number.
        For Each Box As Control In {TextBoxSelectionNote, TextBoxProductionNo, TextBoxSalesOrderNo, ComboBoxSupplier, TextBoxSelectionApprovedBy, TextBoxItemPurchaseRequisitionNo}
            Box.Text = ""
        Next
    End Sub

    ''' <summary>
    ''' A saved selection shows again with its lines.
    ''' </summary>
    Private Sub TextBoxSelectionNumber_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSelectionNumber.TextChanged
        ' An empty number, for example after a clear, loads nothing and keeps the grid.
        If TextBoxSelectionNumber.Text = "" Then Exit Sub
        ' The header columns come back on every detail row. The left join keeps lines whose item
        ' code has no matching item, and their name, category and thickness come back null.
        cmd = New OleDbCommand("select m.*, d.InventoryCode, d.OrderQuantity, d.OrderWeight, d.OrderSize, d.ProductionNo, d.SalesOrderNo, d.Supplier, d.PR_Qty, d.LastPRate, d.NeedByDate, d.Remarks, d.UnitPrice, d.SN, i.ItemName, i.ItemCategory, i.ItemThickness from scm_SupplierSelectionMaster m join scm_SupplierSelectionDetails d on d.SelectionNumber=m.SelectionNumber left join scm_Items i on i.ItemCode=d.InventoryCode where m.SelectionNumber=? order by d.SN", Conn)
        cmd.Parameters.AddWithValue("@SelectionNumber", TextBoxSelectionNumber.Text)
        da.SelectCommand = cmd
        If ds.Tables("ExistingSelection") IsNot Nothing Then ds.Tables("ExistingSelection").Clear()
        da.Fill(ds, "ExistingSelection")
        ' An unknown number returns no rows, and this happens before the grid is cleared, so a
        ' mistyped number leaves the current lines in place.
        If ds.Tables("ExistingSelection").Rows.Count = 0 Then Exit Sub
        DataGridView1.Rows.Clear()
        With ds.Tables("ExistingSelection")
            ' Appending "" turns a DBNull header value into an empty string before it reaches a
            ' text property.
            ComboBoxSelectionFrom.Text = .Rows(0)("SelectionFrom") & ""
            DateTimePickerSelectionDate.Value = .Rows(0)("SelectionDate")
            ComboBoxSelectionStatus.Text = .Rows(0)("SelectionStatus") & ""
            ComboBoxSelectionType.Text = .Rows(0)("SelectionType") & ""
            TextBoxSelectionNote.Text = .Rows(0)("SelectionNote") & ""
            TextBoxSelectionApprovedBy.Text = .Rows(0)("SelectionApprovedBy") & ""
            TextBoxProductionNo.Text = .Rows(0)("ProductionNo") & ""
            TextBoxSalesOrderNo.Text = .Rows(0)("SalesOrderNo") & ""
            ' Lines arrive ordered by the stored SN, but each is renumbered from its grid
            ' position. Stock quantity, weight and size are not loaded back.
            For Each Line As DataRow In .Rows
                Dim i As Integer = DataGridView1.Rows.Add()
                DataGridView1.Item("SN", i).Value = i + 1
                For Each Column As String In {"InventoryCode", "ItemName", "ItemCategory", "ItemThickness", "OrderQuantity", "OrderWeight", "OrderSize", "Supplier", "PR_Qty", "LastPRate", "NeedByDate", "Remarks", "UnitPrice"}
                    DataGridView1.Item(Column, i).Value = Line(Column)
                Next
            Next
        End With
    End Sub

    Private Function NotValidData() As Boolean
        ' The new-row placeholder is not counted, so a grid that holds only the placeholder counts
        ' as having no items.
        If DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow) = 0 Then
            MessageBox.Show("Add Items", belnelor)
            Return True
        End If
        For Each Line As DataGridViewRow In DataGridView1.Rows
            If Line.IsNewRow Then Continue For
            ' Appending "" makes a null supplier cell compare equal to "".
            If Line.Cells("Supplier").Value & "" = "" Then
                MessageBox.Show("Select Supplier of " & Line.Cells("ItemName").Value & ".", belnelor)
                ' Selecting the row shows which line is missing a supplier; the check stops at the
                ' first such line.
                Line.Selected = True
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' The selection's header, then one detail per line with its supplier and price.
    ''' </summary>
    Private Function SelectionStatements(ByVal Command As OleDbCommand, ByVal Number As String) As String
        ' OleDb binds ? placeholders by position, not by name. EntryOn uses the server's
        ' getdate(), so the header has 11 placeholders for the 11 values below.
        Dim Sql As String = "INSERT INTO scm_SupplierSelectionMaster (SelectionNumber, SelectionFrom, SelectionDate, SelectionPreparedBy, SelectionStatus, SelectionApprovedBy, SelectionPreparedByDesignation, SelectionPreparedByDepartment, SelectionType, SelectionNote, EntryOn, EntryBy) VALUES (?,?,?,?,?,?,?,?,?,?,getdate(),?);"
        ' The order of these values must match the column list above one for one.
        For Each Value As Object In {Number, ComboBoxSelectionFrom.Text, DateTimePickerSelectionDate.Value.Date, TextBoxSelectionPreparedBy.Text, ComboBoxSelectionStatus.Text, TextBoxSelectionApprovedBy.Text, TextBoxSelectionPreparedByDesignation.Text, TextBoxSelectionPreparedByDepartment.Text, ComboBoxSelectionType.Text, TextBoxSelectionNote.Text, UserName}
            Command.Parameters.AddWithValue("?", Value)
        Next
        For Each Line As DataGridViewRow In DataGridView1.Rows
            If Line.IsNewRow Then Continue For
            ' Each line appends 14 placeholders, so a selection with three lines needs 11 + 42 =
            ' 53 parameters in all.
            Sql &= "INSERT INTO scm_SupplierSelectionDetails (SelectionNumber, InventoryCode, OrderQuantity, OrderWeight, OrderSize, ProductionNo, SalesOrderNo, Supplier, PR_Qty, LastPRate, NeedByDate, Remarks, UnitPrice, SN) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?);"
            ' ProductionNo and SalesOrderNo come from the header boxes, so every line gets the
            ' same values. Val stores a blank amount as 0. NeedByDate is stored as null unless
            ' IsDate accepts it. SN is the current grid position plus one.
            For Each Value As Object In {Number, Line.Cells("InventoryCode").Value & "", Val(Line.Cells("OrderQuantity").Value & ""), Val(Line.Cells("OrderWeight").Value & ""), Val(Line.Cells("OrderSize").Value & ""), TextBoxProductionNo.Text, TextBoxSalesOrderNo.Text, Line.Cells("Supplier").Value & "", Val(Line.Cells("PR_Qty").Value & ""), Val(Line.Cells("LastPRate").Value & ""), If(IsDate(Line.Cells("NeedByDate").Value), Line.Cells("NeedByDate").Value, DBNull.Value), Line.Cells("Remarks").Value & "", Val(Line.Cells("UnitPrice").Value & ""), Line.Index + 1}
                Command.Parameters.AddWithValue("?", Value)
            Next
        Next
        ' All statements are returned as one text. The parameters are already on Command, so the
        ' text must run on that same command.
        Return Sql
    End Function

    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        ' Save is only for a new selection; a number in the box means the record already exists.
        If TextBoxSelectionNumber.Text <> "" Then
            MessageBox.Show("Selection already saved. Use Update.", belnelor)
            Exit Sub
        End If
        If NotValidData() Then Exit Sub
        If MessageBox.Show("Do you want to save the supplier selection?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then Exit Sub
        ' The number is "SS", the two-digit year, the two-digit month, then the count of
        ' selections entered this month plus one, padded to five digits. With four entered this
        ' month it ends in 00005.
        Dim Number As String = GetSingleData("scm_SupplierSelectionMaster", "SelectionNo", "select 'SS' + right(cast(year(getdate()) as char(4)),2)+ right('0' + cast(month(getdate()) as varchar(2)),2)+ right('00000' + cast(count(SelectionNumber)+1 as varchar(5)),5) as SelectionNo from scm_SupplierSelectionMaster where year(EntryOn)=year(getDate()) and month(EntryOn)=month(getDate())")
        Dim Command As New OleDbCommand("", Conn)
        ' SelectionStatements both adds the parameters to Command and returns the SQL, so it must
        ' be given this same command.
        Command.CommandText = SelectionStatements(Command, Number)
        ' When RunStatements returns False, the number is not shown and no success message
        ' appears.
        If Not RunStatements(Command) Then Exit Sub
        ' The handler is detached while the new number is written, so showing it does not reload
        ' the selection just saved.
        RemoveHandler TextBoxSelectionNumber.TextChanged, AddressOf TextBoxSelectionNumber_TextChanged
        TextBoxSelectionNumber.Text = Number
        AddHandler TextBoxSelectionNumber.TextChanged, AddressOf TextBoxSelectionNumber_TextChanged
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
    End Sub

    Private Sub ButtonUpdate_Click(sender As Object, e As EventArgs) Handles ButtonUpdate.Click
        If TextBoxSelectionNumber.Text = "" Then
            MessageBox.Show("Select Selection Number.", belnelor)
            Exit Sub
        End If
        If NotValidData() Then Exit Sub
        If MessageBox.Show("Do you want to update the supplier selection?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then Exit Sub
        Dim Command As New OleDbCommand("", Conn)
        ' The two DELETE placeholders come first in the text, so their two parameters must be
        ' added before SelectionStatements adds its own.
        Command.Parameters.AddWithValue("?", TextBoxSelectionNumber.Text)
        Command.Parameters.AddWithValue("?", TextBoxSelectionNumber.Text)
        ' An update deletes the header and all its lines, then inserts them again from the form,
        ' so removed lines disappear and SN follows the current grid order.
        Command.CommandText = "DELETE FROM scm_SupplierSelectionMaster WHERE SelectionNumber=?;DELETE FROM scm_SupplierSelectionDetails WHERE SelectionNumber=?;" & SelectionStatements(Command, TextBoxSelectionNumber.Text)
        If Not RunStatements(Command) Then Exit Sub
        MessageBox.Show("Record updated properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
    End Sub

    ''' <summary>
    ''' The selection's lines with item and supplier names.
    ''' </summary>
    Private Sub ButtonPrintPreview_Click(sender As Object, e As EventArgs) Handles ButtonPrintPreview.Click
        If TextBoxSelectionNumber.Text = "" Then
            MessageBox.Show("Select Selection Number.", belnelor)
            Exit Sub
        End If
        Try
            ' ItemTotalPrice is calculated in the query as quantity times unit price. The left
            ' join keeps lines whose item code has no matching item, with ItemName and ItemUnit
            ' left null.
            cmd = New OleDbCommand("select m.*, d.InventoryCode, d.OrderQuantity, d.OrderWeight, d.OrderSize, d.Supplier, d.PR_Qty, d.LastPRate, d.NeedByDate, d.Remarks, d.UnitPrice, d.OrderQuantity * d.UnitPrice as ItemTotalPrice, d.SN, i.ItemName, i.ItemUnit from scm_SupplierSelectionMaster m join scm_SupplierSelectionDetails d on d.SelectionNumber=m.SelectionNumber left join scm_Items i on i.ItemCode=d.InventoryCode where m.SelectionNumber=? order by d.SN", Conn)
            cmd.Parameters.AddWithValue("@SelectionNumber", TextBoxSelectionNumber.Text)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            ' Emptied before the fill, so the report does not repeat rows from an earlier preview.
            If ds.Tables("Report") IsNot Nothing Then ds.Tables("Report").Clear()
            da.Fill(ds, "Report")
            Dim cryRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The report layout is read from the Reports folder under ResourcePath.
            cryRpt.Load(ResourcePath & "\Reports\CrystalReport_scm_SupplierSelection.rpt")
            cryRpt.SetDataSource(ds.Tables("Report"))
            Dim frm As New Report
            frm.CrystalReportViewer1.ReportSource = cryRpt
            frm.WindowState = FormWindowState.Maximized
            ' The viewer opens as a child of the same MDI parent as this form.
            frm.MdiParent = MdiParent
            frm.Show()
        Catch ex As Exception
            ' Any failure to load the data or the report is shown as a message, and no viewer
            ' opens.
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
End Class
