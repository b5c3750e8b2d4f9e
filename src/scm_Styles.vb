<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class scm_Styles
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A class-level Dim is Private. Each open instance of this form keeps its own copy of these
    ''' fields.
    ''' </summary>
    Dim SearchValue As String

    ''' <summary>
    ''' Numeric fields start at 0. Code that reads col before setting it gets column 0.
    ''' </summary>
    Dim col As Integer
    ''' <summary>
    ''' frmShown starts at 0 for every new instance of the form.
    ''' </summary>
    Dim frmShown As Integer


    ''' <summary>
    ''' foundRows holds Nothing until an array is assigned. Reading its Length before that throws
    ''' NullReferenceException.
    ''' </summary>
    Dim foundRows() As System.Data.DataRow

    ''' <summary>The three item grids of a style and the ItemType each one saves under.</summary>
    Private Function ItemGrids() As Dictionary(Of String, DataGridView)
        ' Builds a new dictionary on every call, so callers can enumerate it freely; each key is
        ' both the ItemType value written to and read from scm_StyleItems and the prefix of that
        ' grid's column names.
        Return New Dictionary(Of String, DataGridView) From {{"Raw", DataGridViewRaw}, {"Sewing", DataGridViewSewing}, {"Finish", DataGridViewFinish}}
    End Function

    ''' <summary>Grid column prefix of an item type: the Raw grid's columns are RawItemCode, RawItemName, ...</summary>
    Private Function Prefix(ByVal grid As DataGridView) As String
        ' Matches by reference, so only the three grids listed in ItemGrids have a prefix; any
        ' other grid makes First throw InvalidOperationException.
        Return ItemGrids().First(Function(g) g.Value Is grid).Key
    End Function

    ''' <summary>
    ''' Fills the style list from SqlText; each value in Values binds to the next "?" in order, so
    ''' their count and order must match the placeholders.
    ''' </summary>
    Private Sub LoadDataP(ByVal SqlText As String, ByVal ParamArray Values() As Object)
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        For Each v As Object In Values
            cmd.Parameters.AddWithValue("?", v)
        Next
        da.SelectCommand = cmd
        ' Clearing first keeps rows from an earlier query from piling up under the same table name
        ' in ds.
        If ds.Tables("scmStyles") IsNot Nothing Then ds.Tables("scmStyles").Clear()
        da.Fill(ds, "scmStyles")
        DataGridView1.Rows.Clear()
        For Each row As DataRow In ds.Tables("scmStyles").Rows
            Dim r As Integer = DataGridView1.Rows.Add()
            For Each column As DataGridViewColumn In DataGridView1.Columns
                ' The grid's product column is named dgvProductName while the table column is
                ' ProductName; every other grid column shares its table column's name, and a grid
                ' column with no table column is left empty.
                Dim name As String = If(column.Name = "dgvProductName", "ProductName", column.Name)
                ' A null StyleActive becomes False so the later Checked assignment gets a Boolean;
                ' any other null becomes "".
                If ds.Tables("scmStyles").Columns.Contains(name) Then DataGridView1(column.Name, r).Value = If(IsDBNull(row(name)), If(name = "StyleActive", CObj(False), ""), row(name))
            Next
        Next
        ' Empties the fields and item grids before the first listed style is shown, so a query
        ' with no rows leaves the form blank.
        clearall()
        If DataGridView1.Rows.Count > 0 Then LoadDataFromGrid()
    End Sub

    ''' <summary>Shows the grid's current style in the fields and its items in the three item grids.</summary>
    Private Sub LoadDataFromGrid()
        ' Reads the grid's current row, so it needs at least one row; LoadDataP checks the count
        ' before calling it.
        Dim r As Integer = DataGridView1.CurrentRow.Index
        ' The items come first: picking them recomputes the unit cost, which the style's own then replaces.
        For Each pair In ItemGrids()
            Dim grid As DataGridView = pair.Value
            grid.Rows.Clear()
            cmd = New OleDb.OleDbCommand("select * from scm_StyleItems Where StyleNo=? and ItemType=?", Conn)
            cmd.Parameters.AddWithValue("?", DataGridView1.Item("StyleNo", r).Value)
            cmd.Parameters.AddWithValue("?", pair.Key)
            da.SelectCommand = cmd
            If ds.Tables("scmStyleItems") IsNot Nothing Then ds.Tables("scmStyleItems").Clear()
            da.Fill(ds, "scmStyleItems")
            For Each item As DataRow In ds.Tables("scmStyleItems").Rows
                Dim i As Integer = grid.Rows.Add()
                ' A combo cell only accepts a value that is in its Items, so the saved item name
                ' is added before the loop assigns it.
                CType(grid(pair.Key & "ItemName", i), DataGridViewComboBoxCell).Items.Add(item("Item"))
                For Each field As String In {"ItemCode", "Item", "RequiredQty", "QtyUnit", "ActualConsumptionQty", "Wastage", "RequiredWeight", "WeightUnit", "UnitCost", "TotalCost"}
                    ' Maps field names to grid columns: ItemCode stays ItemCode, Item becomes
                    ' ItemName, the rest get an "Item" prefix, e.g. RequiredQty in the Sewing grid
                    ' goes to SewingItemRequiredQty. Assigning ItemName starts the scm_Items
                    ' lookup, but QtyUnit, UnitCost and TotalCost come later in the list and
                    ' overwrite what it brought with the saved values.
                    grid(pair.Key & If(field = "ItemCode", field, If(field = "Item", "ItemName", "Item" & field)), i).Value = If(IsDBNull(item(field)), "", item(field))
                Next
            Next
        Next
        With DataGridView1
            TextBoxStyleNoDisplay.Text = .Item("StyleNoDisplay", r).Value
            ComboBoxProductName.Text = .Item("dgvProductName", r).Value
            TextBoxSerialNo.Text = .Item("SerialNo", r).Value
            TextBoxStyleCode.Text = .Item("StyleCode", r).Value
            ComboBoxWarranty.Text = .Item("Warranty", r).Value
            ComboBoxUnit.Text = .Item("Unit", r).Value
            ComboBoxCurrency.Text = .Item("Currency", r).Value
            TextBoxNetWeight.Text = .Item("NetWeight", r).Value
            ComboBoxWagesRate.Text = .Item("WagesRate", r).Value
            ' Setting this, VAT and tax each recompute TextBoxTotalCost, so the total shown comes
            ' from these three fields, not from a stored total.
            TextBoxUnitCost.Text = .Item("UnitCost", r).Value
            TextBoxUnitVat.Text = .Item("UnitVat", r).Value
            TextBoxUnitTax.Text = .Item("UnitTax", r).Value
            TextBoxMRP.Text = .Item("MRP", r).Value
            TextBoxMeasurement.Text = .Item("Measurement", r).Value
            TextBoxStyleBeginingBalance.Text = .Item("StyleBeginingBalance", r).Value
            TextBoxDescription.Text = .Item("Description", r).Value
            ComboBoxStyleGroup.Text = .Item("StyleGroup", r).Value
            ComboBoxStyleSubGroup.Text = .Item("StyleSubGroup", r).Value
            ComboBoxStyleType.Text = .Item("StyleType", r).Value
            ComboBoxStyleSize.Text = .Item("StyleSize", r).Value
            LabelStyleStockInHand.Text = .Item("StyleStockInHand", r).Value
            TextBoxStyleLength.Text = .Item("StyleLength", r).Value
            TextBoxStyleHight.Text = .Item("StyleHight", r).Value
            TextBoxStyleWidth.Text = .Item("StyleWidth", r).Value
            TextBoxStyleGrossWeight.Text = .Item("StyleGrossWeight", r).Value
            TextBoxStyleCartoon.Text = .Item("StyleCartoon", r).Value
            TextBoxStyleCTN.Text = .Item("StyleCTN", r).Value
            ' Relies on LoadDataP having turned a null StyleActive into False.
            CheckBoxStyleActive.Checked = .Item("StyleActive", r).Value
        End With
    End Sub

    ''' <summary>
    ''' Resets every entry field and empties the three item grids.
    ''' </summary>
    Private Sub clearall()
        ' TextBoxUnitCost is cleared before TextBoxTotalCost, so the total that its TextChanged
        ' writes (0) is then emptied as well.
        For Each box As Control In {TextBoxStyleNoDisplay, ComboBoxProductName, TextBoxSerialNo, TextBoxStyleCode, ComboBoxWarranty, ComboBoxUnit, ComboBoxCurrency, TextBoxNetWeight, ComboBoxWagesRate, TextBoxUnitCost, TextBoxUnitVat, TextBoxUnitTax, TextBoxTotalCost, TextBoxMRP, TextBoxMeasurement, TextBoxStyleBeginingBalance, TextBoxDescription, ComboBoxStyleGroup, ComboBoxStyleSubGroup, ComboBoxStyleType, ComboBoxStyleSize, LabelStyleStockInHand, TextBoxStyleLength, TextBoxStyleHight, TextBoxStyleWidth, TextBoxStyleGrossWeight, TextBoxStyleCartoon, TextBoxStyleCTN}
            box.Text = ""
        Next
        ' A cleared form starts with the style marked active.
        CheckBoxStyleActive.Checked = True
        For Each grid As DataGridView In ItemGrids().Values
            grid.Rows.Clear()
        Next
    End Sub

    ''' <summary>An empty style number lists every style; a number lists that style and shows it.</summary>
    Private Sub TextBoxStyleNo_TextChanged(sender As Object, e As EventArgs) Handles TextBoxStyleNo.TextChanged
        ' Runs on each keystroke; the trimmed number is bound as a parameter rather than joined
        ' into the SQL text.
        If Trim(TextBoxStyleNo.Text) = "" Then LoadDataP("SELECT * FROM scm_Styles") Else LoadDataP("SELECT * FROM scm_Styles Where StyleNo=?", Trim(TextBoxStyleNo.Text))
    End Sub

    Private Sub ButtonShowAllProduct_Click(sender As Object, e As EventArgs) Handles ButtonShowAllProduct.Click
        LoadDataP("SELECT * FROM scm_Styles")
    End Sub

    Private Sub ButtonClearAll_Click(sender As Object, e As EventArgs) Handles ButtonClearAll.Click
        ' The TextChanged this raises reloads every style and shows the first one, which clearall
        ' then empties, leaving the full list with blank fields.
        TextBoxStyleNo.Text = ""
        clearall()
    End Sub

    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        ' Emptying the number makes its TextChanged list every style again.
        TextBoxStyleNo.Text = ""
    End Sub

    Private Sub DataGridView1_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        ' Typing the number this way makes TextChanged reload just that style.
        TextBoxStyleNo.Text = DataGridView1.Item("StyleNo", e.RowIndex).Value
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' An index of -1 is a header cell, which has no value to show or search by.
        If e.RowIndex <> -1 And e.ColumnIndex <> -1 Then
            GroupBoxSearch.Text = "Search by - " + DataGridView1.Columns(e.ColumnIndex).HeaderText
            ' Later typing in TextBoxSearchValue filters on this column.
            col = e.ColumnIndex
            LoadDataFromGrid()
        End If
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' Both sides are upper-cased, so the match ignores case; "ab" becomes "*AB*" and keeps a
        ' row whose value is "xAbz". Wildcard characters typed into the box, such as "?" or "#",
        ' act as pattern characters.
        SearchValue = "*" & TextBoxSearchValue.Text.ToUpper & "*"
        Try
            For r As Integer = 0 To DataGridView1.Rows.Count - 1
                ' A null cell converts to "" and so only matches when the search text is empty.
                DataGridView1.Rows(r).Visible = Convert.ToString(DataGridView1.Item(col, r).Value).ToUpper Like SearchValue
            Next
        Catch ex As ArgumentException
            ' An incomplete pattern, such as an unclosed "[", leaves the rows as they are until
            ' the text forms a valid pattern.
        End Try
    End Sub

    ''' <summary>Total cost of a style is its unit cost with its VAT and tax.</summary>
    Private Sub TextBoxUnitCost_TextChanged(sender As Object, e As EventArgs) Handles TextBoxUnitCost.TextChanged, TextBoxUnitVat.TextChanged, TextBoxUnitTax.TextChanged
        ' Val reads only a leading number and gives 0 for empty text: unit cost 100, VAT 15 and
        ' tax 5.456 give 120.456, shown as 120.46.
        TextBoxTotalCost.Text = Math.Round(Val(TextBoxUnitCost.Text) + Val(TextBoxUnitVat.Text) + Val(TextBoxUnitTax.Text), 2)
    End Sub

    ''' <summary>The delete button of an item row removes it.</summary>
    Private Sub ItemGrid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewRaw.CellContentClick, DataGridViewSewing.CellContentClick, DataGridViewFinish.CellContentClick
        Dim grid As DataGridView = sender
        ' Header clicks, other columns and the grid's new row are ignored; the new row cannot be
        ' removed.
        If e.RowIndex < 0 OrElse Not grid.Columns(e.ColumnIndex).Name.StartsWith("DeleteItem") OrElse grid.Rows(e.RowIndex).IsNewRow Then Exit Sub
        grid.Rows.RemoveAt(e.RowIndex)
        ' Removing a row raises no CellValueChanged, so the unit cost is summed again here.
        ShowUnitCost()
    End Sub

    ''' <summary>
    ''' In an item row, the search text offers the items whose name holds it; the
    ''' item picked brings its code, unit and unit cost; the total cost is the required quantity at
    ''' the unit cost. The style's unit cost is the items' total.
    ''' </summary>
    Private Sub ItemGrid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewRaw.CellValueChanged, DataGridViewSewing.CellValueChanged, DataGridViewFinish.CellValueChanged
        ' Edits to header cells carry no item data.
        If e.RowIndex < 0 Then Exit Sub
        Dim grid As DataGridView = sender
        Dim p As String = Prefix(grid)
        Select Case grid.Columns(e.ColumnIndex).Name
            Case p & "ItemSearch"
                ' The search text is wrapped in % so any name containing it is offered, sorted by
                ' name.
                cmd = New OleDb.OleDbCommand("select ItemName from scm_Items Where ItemName like ? order by ItemName", Conn)
                cmd.Parameters.AddWithValue("?", "%" & Convert.ToString(grid(e.ColumnIndex, e.RowIndex).Value) & "%")
                da.SelectCommand = cmd
                If ds.Tables("scmStyleItemNames") IsNot Nothing Then ds.Tables("scmStyleItemNames").Clear()
                da.Fill(ds, "scmStyleItemNames")
                Dim names As DataGridViewComboBoxCell = grid(p & "ItemName", e.RowIndex)
                Dim current As Object = names.Value
                names.Items.Clear()
                ' The value already picked is kept in the new list so the cell stays valid when
                ' its items are replaced.
                If current IsNot Nothing AndAlso Convert.ToString(current) <> "" Then names.Items.Add(current)
                For Each row As DataRow In ds.Tables("scmStyleItemNames").Rows
                    If Not names.Items.Contains(row("ItemName")) Then names.Items.Add(row("ItemName"))
                Next
            Case p & "ItemName"
                cmd = New OleDb.OleDbCommand("select ItemCode, coalesce(ItemUnit,'') as ItemUnit, coalesce(ItemUnitCost,0) as ItemUnitCost from scm_Items Where ItemName=?", Conn)
                cmd.Parameters.AddWithValue("?", Convert.ToString(grid(e.ColumnIndex, e.RowIndex).Value))
                da.SelectCommand = cmd
                ' Removed, not cleared: a table kept from an earlier item would keep that item's column types.
                If ds.Tables("scmStyleItem") IsNot Nothing Then ds.Tables.Remove("scmStyleItem")
                da.Fill(ds, "scmStyleItem")
                ' An unknown name leaves the row's code, unit and cost as they were.
                If ds.Tables("scmStyleItem").Rows.Count = 0 Then Exit Sub
                With ds.Tables("scmStyleItem").Rows(0)
                    grid(p & "ItemCode", e.RowIndex).Value = .Item("ItemCode")
                    grid(p & "ItemQtyUnit", e.RowIndex).Value = .Item("ItemUnit")
                    ' Writing the unit cost raises CellValueChanged again, which recomputes the
                    ' row total, and the total's change then refreshes the style's unit cost.
                    grid(p & "ItemUnitCost", e.RowIndex).Value = .Item("ItemUnitCost")
                End With
            Case p & "ItemRequiredQty", p & "ItemUnitCost"
                ' Required quantity 4 at unit cost 12.5 gives 50; non-numeric text counts as 0.
                Dim total As Double = Math.Round(Val(Convert.ToString(grid(p & "ItemRequiredQty", e.RowIndex).Value)) * Val(Convert.ToString(grid(p & "ItemUnitCost", e.RowIndex).Value)), 2)
                ' The cell is set only when the text differs, so an unchanged total is not written
                ' again.
                If Convert.ToString(grid(p & "ItemTotalCost", e.RowIndex).Value) <> CStr(total) Then grid(p & "ItemTotalCost", e.RowIndex).Value = total
            Case p & "ItemTotalCost"
                ShowUnitCost()
        End Select
    End Sub

    Private Sub ShowUnitCost()
        ' Adds the total cost of every filled row in all three grids: Raw totals 50 and 12.25,
        ' Sewing 8 and an empty Finish grid give 70.25. Writing it recomputes TextBoxTotalCost
        ' through that box's TextChanged.
        TextBoxUnitCost.Text = Math.Round(ItemGrids().Values.Sum(Function(grid) grid.Rows.Cast(Of DataGridViewRow).Where(Function(row) Not row.IsNewRow).Sum(Function(row) Val(Convert.ToString(row.Cells(Prefix(grid) & "ItemTotalCost").Value)))), 2)
    End Sub

    Private Function NotValidData() As Boolean
        ' True means the data is rejected; both a style number and a product name are required.
        If Trim(TextBoxStyleNo.Text) = "" Or Trim(ComboBoxProductName.Text) = "" Then
            MessageBox.Show("Provide Style No and Product Name", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return True
        End If
        Return False
    End Function

    ''' <summary>Writes the style (insert or update) and its items anew, all in one command.</summary>
    Private Sub SaveRecord(ByVal Update As Boolean)
        Dim StyleNo As String = Trim(TextBoxStyleNo.Text)
        ' The dictionary order fixes both the column order and the parameter order, since a
        ' dictionary's Keys and Values enumerate in the same order. Measures and costs pass
        ' through Val, while MRP and StyleCartoon are saved as text.
        Dim Values As New Dictionary(Of String, Object) From {{"StyleNoDisplay", TextBoxStyleNoDisplay.Text}, {"ProductName", ComboBoxProductName.Text}, {"SerialNo", TextBoxSerialNo.Text}, {"StyleCode", TextBoxStyleCode.Text}, {"Warranty", ComboBoxWarranty.Text}, {"Unit", ComboBoxUnit.Text}, {"Currency", ComboBoxCurrency.Text}, {"NetWeight", Val(TextBoxNetWeight.Text)}, {"WagesRate", Val(ComboBoxWagesRate.Text)}, {"UnitCost", Val(TextBoxUnitCost.Text)}, {"UnitVat", Val(TextBoxUnitVat.Text)}, {"UnitTax", Val(TextBoxUnitTax.Text)}, {"TotalCost", Val(TextBoxTotalCost.Text)}, {"MRP", TextBoxMRP.Text},
            {"Measurement", TextBoxMeasurement.Text}, {"StyleBeginingBalance", Val(TextBoxStyleBeginingBalance.Text)}, {"Description", TextBoxDescription.Text}, {"StyleGroup", ComboBoxStyleGroup.Text}, {"StyleSubGroup", ComboBoxStyleSubGroup.Text}, {"StyleType", ComboBoxStyleType.Text}, {"StyleSize", ComboBoxStyleSize.Text}, {"StyleLength", Val(TextBoxStyleLength.Text)}, {"StyleHight", Val(TextBoxStyleHight.Text)}, {"StyleWidth", Val(TextBoxStyleWidth.Text)}, {"StyleGrossWeight", Val(TextBoxStyleGrossWeight.Text)}, {"StyleCartoon", TextBoxStyleCartoon.Text}, {"StyleCTN", Val(TextBoxStyleCTN.Text)}, {"StyleActive", CheckBoxStyleActive.Checked}}
        If Update Then
            ' The 28 columns are followed by the StyleNo of the WHERE clause.
            SqlText = "UPDATE scm_Styles SET " & String.Join(",", Values.Keys.Select(Function(k) k & "=?")) & " WHERE StyleNo=?;"
        Else
            ' StyleNo is added as the last column, after the 28 dictionary columns.
            SqlText = "INSERT INTO scm_Styles (" & String.Join(",", Values.Keys) & ",StyleNo) VALUES (" & String.Join(",", Values.Keys.Select(Function(k) "?")) & ",?);"
        End If
        ' The style's old items are deleted in the same command text, so a save replaces them
        ' rather than adding to them.
        cmd = New OleDb.OleDbCommand(SqlText & " DELETE FROM scm_StyleItems WHERE StyleNo=?;", Conn)
        ' StyleNo appears twice: first for the WHERE clause or the inserted column, then for the
        ' DELETE, making 30 parameters before any item.
        For Each v As Object In Values.Values.Concat({StyleNo, StyleNo})
            cmd.Parameters.AddWithValue("?", v)
        Next
        For Each pair In ItemGrids()
            For Each row As DataGridViewRow In pair.Value.Rows
                ' The new row and rows with no item name are not saved.
                If row.IsNewRow OrElse Convert.ToString(row.Cells(pair.Key & "ItemName").Value) = "" Then Continue For
                ' Each saved item appends one INSERT and 12 parameters, so two items bring the
                ' command to 54 parameters.
                cmd.CommandText &= " INSERT INTO scm_StyleItems (StyleNo, ItemType, ItemCode, Item, RequiredQty, QtyUnit, ActualConsumptionQty, Wastage, RequiredWeight, WeightUnit, UnitCost, TotalCost) VALUES (?,?,?,?,?,?,?,?,?,?,?,?);"
                For Each v As Object In {StyleNo, pair.Key, row.Cells(pair.Key & "ItemCode").Value, row.Cells(pair.Key & "ItemName").Value, Val(Convert.ToString(row.Cells(pair.Key & "ItemRequiredQty").Value)), Convert.ToString(row.Cells(pair.Key & "ItemQtyUnit").Value), Val(Convert.ToString(row.Cells(pair.Key & "ItemActualConsumptionQty").Value)), Val(Convert.ToString(row.Cells(pair.Key & "ItemWastage").Value)), Val(Convert.ToString(row.Cells(pair.Key & "ItemRequiredWeight").Value)), Convert.ToString(row.Cells(pair.Key & "ItemWeightUnit").Value), Val(Convert.ToString(row.Cells(pair.Key & "ItemUnitCost").Value)), Val(Convert.ToString(row.Cells(pair.Key & "ItemTotalCost").Value))}
                    ' A cell that was never set gives Nothing, which is bound as "".
                    cmd.Parameters.AddWithValue("?", If(v, ""))
                Next
            Next
        Next
        ' The connection is open only while the single command runs; on an error it is closed and
        ' the form keeps what was entered.
        Conn.Open()
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show(If(Update, "Updated", "Saved"), belnelor, MessageBoxButtons.OK, MessageBoxIcon.Information)
        TextBoxStyleNo.Text = ""
        ' Emptying the number first makes TextChanged fire even when the number is unchanged, so
        ' the style is read back from the database as it was stored.
        TextBoxStyleNo.Text = StyleNo
    End Sub

    ''' <summary>Saves a new style; a style number already saved is refused (Update changes it).</summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If NotValidData() Then Exit Sub
        ' A number already in scm_Styles is sent to Update, so a save never overwrites a style.
        If Not NoRecordExists("scm_Styles", "StyleNo", Trim(TextBoxStyleNo.Text), "", "") Then
            MessageBox.Show("Style No already exists. Use Update.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        SaveRecord(False)
    End Sub

    Private Sub ButtonUpdate_Click(sender As Object, e As EventArgs) Handles ButtonUpdate.Click
        If NotValidData() Then Exit Sub
        If MessageBox.Show("Do you want to update?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' Update writes the style under the number in TextBoxStyleNo without first checking that
        ' it exists.
        SaveRecord(True)
    End Sub

    Private Sub btnSave_MouseHover(sender As Object, e As EventArgs) Handles btnSave.MouseHover, ButtonClearAll.MouseHover
        ' Shared by two buttons, so the sender is cast to find which one to colour.
        CType(sender, Button).ForeColor = Color.Red
    End Sub

    Private Sub btnSave_MouseLeave(sender As Object, e As EventArgs) Handles btnSave.MouseLeave, ButtonClearAll.MouseLeave
        ' Restores the colour set on hover.
        CType(sender, Button).ForeColor = Color.Black
    End Sub
End Class
