Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' What the SCM issue and return screens (distribute, consume, department return) share: the
''' scm_Items stock columns of a place, an item line filled from the item master with its stock
''' there, the line costs, the stock moves a save makes and the next challan number.
''' </summary>
Friend Module scm_ItemMovement

    ''' <summary>
    ''' Suffix of a place's stock columns in scm_Items: Central "", "Warehouse 2" "Warehouse2",
    ''' "Department 1" "Dept1".
    ''' </summary>
    Public Function StockSuffix(ByVal place As String) As String
        If place Like "Warehouse #" Then Return "Warehouse" & place.Substring(10)
        If place Like "Department #" Then Return "Dept" & place.Substring(11)
        Return ""
    End Function

    ''' <summary>
    ''' The item with this code (or, with byName, this name), its cost and its stock at the place.
    ''' </summary>
    Private Function ItemAt(ByVal key As String, ByVal place As String, Optional ByVal byName As Boolean = False) As DataTable
        Dim s As String = StockSuffix(place)
        SqlText = "select ItemCode, ItemName, ItemThickness, ItemCategory, ItemGrade, ItemUnitCost, ItemSalesPrice, ItemUnitVatP, coalesce(ItemStockInHand" & s & ",0) as Stock, coalesce(ItemStockInHandWeight" & s & ",0) as StockWeight, coalesce(ItemStockInHandSize" & s & ",0) as StockSize from scm_Items where " & If(byName, "ItemName", "ItemCode") & "=?"
        Dim command As New OleDbCommand(SqlText, Conn)
        command.Parameters.AddWithValue("@Key", key)
        Dim item As New DataTable
        Using adapter As New OleDbDataAdapter(command)
            adapter.Fill(item)
        End Using
        Return item
    End Function

    ''' <summary>
    ''' Adds a line for the item with this code, with its cost and its stock at the place; an item
    ''' already in the grid is not added twice. False when no item has the code.
    ''' </summary>
    Public Function AddItemLine(ByVal grid As DataGridView, ByVal code As String, ByVal place As String) As Boolean
        Dim item As DataTable = ItemAt(code, place)
        If item.Rows.Count = 0 Then Return False
        For Each line As DataGridViewRow In grid.Rows
            If Not line.IsNewRow AndAlso CStr(line.Cells("ProductCode").Value & "") = CStr(item.Rows(0)("ItemCode")) Then Return True
        Next
        FillLine(grid, grid.Rows.Add(), item.Rows(0))
        Return True
    End Function

    ''' <summary>
    ''' Fills line i (for the new line: a line added) with the item of this name picked in the
    ''' name combo; a name already on another line is left alone.
    ''' </summary>
    Public Sub SetLineItem(ByVal grid As DataGridView, ByVal i As Integer, ByVal name As String, ByVal place As String)
        If i >= 0 AndAlso i < grid.Rows.Count AndAlso CStr(grid("dgvProductName", i).Value & "") = name Then Exit Sub
        For Each line As DataGridViewRow In grid.Rows
            If line.Index <> i AndAlso Not line.IsNewRow AndAlso CStr(line.Cells("dgvProductName").Value & "") = name Then Exit Sub
        Next
        Dim item As DataTable = ItemAt(name, place, True)
        If item.Rows.Count = 0 OrElse i < 0 OrElse i >= grid.Rows.Count Then Exit Sub
        If grid.Rows(i).IsNewRow Then i = grid.Rows.Add()
        FillLine(grid, i, item.Rows(0))
    End Sub

    Private Sub FillLine(ByVal grid As DataGridView, ByVal i As Integer, ByVal item As DataRow)
        grid("SN", i).Value = i + 1
        grid("ProductCode", i).Value = item("ItemCode")
        grid("dgvProductName", i).Value = item("ItemName")
        grid("ItemThickness", i).Value = item("ItemThickness")
        grid("ItemCategory", i).Value = item("ItemCategory")
        grid("ItemGrade", i).Value = item("ItemGrade")
        grid("Stock", i).Value = item("Stock")
        grid("ItemStockInHandWeight", i).Value = item("StockWeight")
        grid("ItemStockInHandSize", i).Value = item("StockSize")
        grid("UnitPrice", i).Value = item("ItemUnitCost")
        grid("UnitSalePrice", i).Value = item("ItemSalesPrice")
        grid("Qty", i).Value = 0
    End Sub

    ''' <summary>
    ''' Shows the name combo over the name cell being edited (EditingControlShowing) and returns
    ''' the row the combo's choice goes back to.
    ''' </summary>
    Public Function ShowNameCombo(ByVal grid As DataGridView, ByVal combo As ComboBox, ByVal e As DataGridViewEditingControlShowingEventArgs, ByVal row As Integer) As Integer
        combo.Visible = False
        If grid.CurrentCell Is Nothing OrElse grid.CurrentCellAddress.X <> grid.Columns("dgvProductName").Index Then Return row
        combo.Text = e.Control.Text
        combo.Parent = grid.Parent
        combo.Location = grid.Location + grid.GetCellDisplayRectangle(grid.Columns("dgvProductName").Index, grid.CurrentCell.RowIndex, False).Location
        combo.Visible = True
        combo.BringToFront()
        combo.Focus()
        Return grid.CurrentCell.RowIndex
    End Function

    ''' <summary>
    ''' Sets each line's cost to quantity × unit price and returns their sum.
    ''' </summary>
    Public Function LineCosts(ByVal grid As DataGridView) As Double
        Dim Total As Double = 0
        For Each line As DataGridViewRow In grid.Rows
            If line.IsNewRow Then Continue For
            Dim Cost As Double = Val(line.Cells("Qty").Value & "") * Val(line.Cells("UnitPrice").Value & "")
            If Val(line.Cells("TotalCostPrice").Value & "") <> Cost Then line.Cells("TotalCostPrice").Value = Cost
            Total += Cost
        Next
        Return Total
    End Function

    ''' <summary>
    ''' The statements (their values added to command) that take a line's quantity, weight and
    ''' size out of one place's stock and put them into another's; an empty place is left out.
    ''' </summary>
    Public Function StockMove(ByVal command As OleDbCommand, ByVal code As String, ByVal qty As Double, ByVal weight As Double, ByVal size As Double, ByVal fromPlace As String, ByVal toPlace As String) As String
        Dim Sql As String = ""
        For Each Move In {New With {.Place = fromPlace, .Sign = "-"}, New With {.Place = toPlace, .Sign = "+"}}
            If Move.Place = "" Then Continue For
            Dim s As String = StockSuffix(Move.Place)
            Sql &= "update scm_Items set ItemStockInHand" & s & " = coalesce(ItemStockInHand" & s & ",0) " & Move.Sign & " ?, ItemStockInHandWeight" & s & " = coalesce(ItemStockInHandWeight" & s & ",0) " & Move.Sign & " ?, ItemStockInHandSize" & s & " = coalesce(ItemStockInHandSize" & s & ",0) " & Move.Sign & " ? where ItemCode = ?;"
            command.Parameters.AddWithValue("@Qty", qty)
            command.Parameters.AddWithValue("@Weight", weight)
            command.Parameters.AddWithValue("@Size", size)
            command.Parameters.AddWithValue("@ItemCode", code)
        Next
        Return Sql
    End Function

    ''' <summary>
    ''' The next challan number of a table: the prefix, yyMM and one more than this month's
    ''' challans, five digits (the 12th of the month ends in 00012).
    ''' </summary>
    Public Function NextChallan(ByVal table As String, ByVal dateColumn As String, ByVal prefix As String) As String
        Return GetSingleData(table, "ChallanNo", "select '" & prefix & "' + right(cast(year(getdate()) as char(4)),2)+ right('0' + cast(month(getdate()) as varchar(2)),2)+ right('00000' + cast(count(distinct CHALLAN_NUMBER)+1 as varchar(5)),5) as ChallanNo from " & table & " where year(" & dateColumn & ")=year(getDate()) and month(" & dateColumn & ")=month(getDate())")
    End Function

    ''' <summary>
    ''' Runs the statements of command on the program's connection; False, with the message shown,
    ''' when they fail.
    ''' </summary>
    Public Function RunStatements(ByVal command As OleDbCommand) As Boolean
        Conn.Open()
        Try
            command.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            Return False
        Finally
            Conn.Close()
        End Try
        Return True
    End Function
End Module
