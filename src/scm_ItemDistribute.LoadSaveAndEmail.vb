Imports System.Data.OleDb
Imports System.Drawing
Imports CrystalDecisions.CrystalReports.Engine
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class scm_ItemDistribute

    ''' <summary>
    ''' Lists the departments to distribute to, the items, and the distributions of the chosen
    ''' dates; the source (Central or a warehouse) is what the menu set.
    ''' </summary>
    Private Sub scm_ItemDistribute_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Department names are added only when the list is empty, so items already on the combo
        ' are kept. The source defaults to Central only when it was left blank, and it must be set
        ' before FillProductList, which reads it.
        If ComboBoxTransferTo.Items.Count = 0 Then ComboBoxTransferTo.Items.AddRange(New Object() {"Department 1", "Department 2", "Department 3"})
        If ComboBoxTransferFrom.Text = "" Then ComboBoxTransferFrom.Text = "Central"
        TextBoxTransferBy.Text = UserName
        FillProductList()
        DisplayData()
    End Sub

    Private Sub scm_ItemDistribute_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        frmshown = 1
    End Sub

    ''' <summary>
    ''' The active items for the name combo, with their stock at the source.
    ''' </summary>
    Private Sub FillProductList()
        ' The source's suffix is appended to the three stock column names, and the results are
        ' aliased back to fixed names. This way the grid code reads one set of columns whatever
        ' the source. With an empty suffix, the plain ItemStockInHand columns are read.
        Dim s As String = StockSuffix(ComboBoxTransferFrom.Text)
        SqlText = "select ItemCode as Product_Code, ItemName as Product_Name, ItemThickness, ItemCategory, ItemGrade, ItemStockInHand" & s & " as PRODUCT_STOCK_IN_HAND, ItemStockInHandWeight" & s & " as ItemStockInHandWeight, ItemStockInHandSize" & s & " as ItemStockInHandSize, ItemUnitCost as PRODUCT_UNIT_COST, ItemUnitVatP as PRODUCT_VAT, ItemSalesPrice as PRODUCT_SALES_PRICE from scm_Items Where ItemActive=1"
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        ' Clearing before the fill stops rows of a previous source from piling onto the new ones.
        If ds.Tables("RECEIVINGPRODUCT") IsNot Nothing Then ds.Tables("RECEIVINGPRODUCT").Clear()
        da.Fill(ds, "RECEIVINGPRODUCT")
        PopulateComboV2(ComboBoxProductName, ds.Tables("RECEIVINGPRODUCT"), "Product_Name", "Product_Code")
    End Sub

    Private Sub ComboBoxProductName_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxProductName.LostFocus
        setProduct()
    End Sub

    Private Sub TextBoxItemCode_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxItemCode.KeyUp
        ' Only Enter with a non-blank code adds a line, with stock read at the source. The box is
        ' emptied on success and kept for correction otherwise.
        If e.KeyCode <> Keys.Enter OrElse TextBoxItemCode.Text.Trim = "" Then Exit Sub
        If AddItemLine(DataGridView1, TextBoxItemCode.Text.Trim, ComboBoxTransferFrom.Text) Then
            TextBoxItemCode.Text = ""
        Else
            MessageBox.Show("Item did not found.", belnelor)
        End If
    End Sub

    Private Sub TextBoxItemCode_TextChanged(sender As Object, e As EventArgs) Handles TextBoxItemCode.TextChanged
        ' The box turns light yellow while it holds a code not yet added.
        TextBoxItemCode.BackColor = If(TextBoxItemCode.Text = "", Color.White, Color.LightYellow)
    End Sub

    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If e.RowIndex < 0 Then Exit Sub
        Dim ColumnName As String = DataGridView1.Columns(e.ColumnIndex).Name
        ' A quantity or price edit refreshes the total. A code typed into the search cell adds
        ' that item for the source, and AddItemLine's result is not checked here.
        If ColumnName = "Qty" OrElse ColumnName = "UnitPrice" Then
            TextBoxTotalCostPrice.Text = LineCosts(DataGridView1)
        ElseIf ColumnName = "ProductCodeSearch" AndAlso DataGridView1.Item("ProductCodeSearch", e.RowIndex).Value & "" <> "" Then
            AddItemLine(DataGridView1, DataGridView1.Item("ProductCodeSearch", e.RowIndex).Value, ComboBoxTransferFrom.Text)
        End If
    End Sub

    Private Sub DataGridView1_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        ' After a removal, SN is renumbered from 1, skipping the placeholder row, and the amounts
        ' are recalculated through recalculateAmount.
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            If Not DataGridView1.Rows(i).IsNewRow Then DataGridView1.Item("SN", i).Value = i + 1
        Next
        recalculateAmount()
    End Sub

    Private Sub DataGridView1_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        DataGridView1.Item("SN", e.RowIndex).Value = e.RowIndex + 1
    End Sub

    Private Sub DataGridView1_GotFocus(sender As Object, e As EventArgs) Handles DataGridView1.GotFocus
        ' Lines need a destination first, so focus goes back to Transfer To.
        If ComboBoxTransferTo.Text = "" Then
            ComboBoxTransferTo.Focus()
            MessageBox.Show("Select Transfer To", belnelor)
        End If
    End Sub

    ''' <summary>
    ''' The name combo floats over one cell and would end up over the wrong line after scrolling or
    ''' sorting, so it is hidden.
    ''' </summary>
    Private Sub DataGridView1_Scroll(sender As Object, e As ScrollEventArgs) Handles DataGridView1.Scroll
        ComboBoxProductName.Visible = False
    End Sub

    Private Sub DataGridView1_Sorted(sender As Object, e As EventArgs) Handles DataGridView1.Sorted
        ComboBoxProductName.Visible = False
    End Sub

    Private Sub LabelRemoveItem_Click(sender As Object, e As EventArgs) Handles LabelRemoveItem.Click
        If DataGridView1.CurrentRow IsNot Nothing AndAlso Not DataGridView1.CurrentRow.IsNewRow Then DataGridView1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)
    End Sub

    ''' <summary>
    ''' Shows the lots of the clicked item that are left at the source, from its lot-wise ledger,
    ''' for the issue to be taken from.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If e.RowIndex < 0 OrElse DataGridView1.Rows(e.RowIndex).IsNewRow Then Exit Sub
        ' The clicked row is stored in DatagridProductNameRow, the same field the name combo code
        ' uses. DataGridView2_CellValueChanged writes the issued total back into this row.
        DatagridProductNameRow = e.RowIndex
        ' The ledger runs from a fixed early date to today, so every earlier movement counts in
        ' the balances.
        Dim Ledger As DataTable = ItemLedger(DataGridView1.Item("ProductCode", e.RowIndex).Value & "", ComboBoxTransferFrom.Text, #1/1/2000#, Now.Date)
        DataGridView2.Rows.Clear()
        For Each Lot As DataRow In Ledger.Rows
            ' A lot's balance after its last movement is its current one, so for a batched row
            ' only the last ledger row with that batch is kept. A batch whose rows have balances
            ' 10, 6 and 4 shows one line with 4. Quotes in the batch are doubled for the Select
            ' filter, and rows with no batch are each kept.
            If Lot("BATCH") & "" <> "" AndAlso Ledger.Select("BATCH='" & Replace(Lot("BATCH") & "", "'", "''") & "'").Last() IsNot Lot Then Continue For
            ' Lots with nothing left, or with a negative balance, are not offered.
            If Val(Lot("BalanceQuantity") & "") <= 0 Then Continue For
            Dim i As Integer = DataGridView2.Rows.Add()
            DataGridView2.Item("dgvID", i).Value = Lot("ItemCode")
            DataGridView2.Item("dgvITEM", i).Value = Lot("ItemName")
            DataGridView2.Item("dgvBATCH", i).Value = Lot("BATCH")
            ' Requisition and price come from the item line, not the ledger, so every lot of one
            ' line shows the same price.
            DataGridView2.Item("dgvRequisition", i).Value = DataGridView1.Item("Requisition", e.RowIndex).Value
            DataGridView2.Item("dgvRemainQuantity", i).Value = Lot("BalanceQuantity")
            DataGridView2.Item("dgvRemainWeight", i).Value = Lot("BalanceWeight")
            DataGridView2.Item("dgvRemainSize", i).Value = Lot("BalanceSize")
            DataGridView2.Item("dgvRECEIVE_DATE", i).Value = Lot("TransactionDate")
            DataGridView2.Item("dgvInvoiceNo", i).Value = Lot("ReferenceNo")
            DataGridView2.Item("dgvPrice", i).Value = DataGridView1.Item("UnitPrice", e.RowIndex).Value
        Next
    End Sub

    ''' <summary>
    ''' A quantity issued from a lot becomes the line's quantity and batch (several lots: their
    ''' sum, the batches joined by commas).
    ''' </summary>
    Private Sub DataGridView2_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellValueChanged
        ' Only issue-quantity edits matter, and only while the remembered line still exists. After
        ' lines are removed, the stored index may point past the end or at the placeholder row.
        If e.RowIndex < 0 OrElse DataGridView2.Columns(e.ColumnIndex).Name <> "dgvIssueQuantity" Then Exit Sub
        If DatagridProductNameRow >= DataGridView1.Rows.Count OrElse DataGridView1.Rows(DatagridProductNameRow).IsNewRow Then Exit Sub
        ' The totals are rebuilt from every lot on each change, so editing one lot again replaces
        ' its share rather than adding to it. Lots A 5, B 3 and C 0 give quantity 8 and batch
        ' "A,B".
        Dim Qty As Double = 0
        Dim Batches As New List(Of String)
        For Each Lot As DataGridViewRow In DataGridView2.Rows
            If Val(Lot.Cells("dgvIssueQuantity").Value & "") <= 0 Then Continue For
            Qty += Val(Lot.Cells("dgvIssueQuantity").Value & "")
            Batches.Add(Lot.Cells("dgvBATCH").Value & "")
        Next
        DataGridView1.Item("Batch", DatagridProductNameRow).Value = String.Join(",", Batches)
        ' Writing Qty raises DataGridView1_CellValueChanged, which refreshes the total cost.
        DataGridView1.Item("Qty", DatagridProductNameRow).Value = Qty
    End Sub

    Private Sub DataGridView2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
        ' A click on a lot's remaining quantity issues all of it.
        If e.RowIndex >= 0 AndAlso DataGridView2.Columns(e.ColumnIndex).Name = "dgvRemainQuantity" Then DataGridView2.Item("dgvIssueQuantity", e.RowIndex).Value = DataGridView2.Item("dgvRemainQuantity", e.RowIndex).Value
    End Sub

    ''' <summary>
    ''' The item's movements at a place with the balance of its lot after each (scm_spRecords
    ''' 'scm_ItemLedgerLotWise').
    ''' </summary>
    Private Function ItemLedger(ByVal ItemCode As String, ByVal Place As String, ByVal DateFrom As Date, ByVal DateTo As Date) As DataTable
        ' OleDb binds the ? markers by position, so the four parameters below must stay in the
        ' order DateFrom, DateTo, ID, ReceiveFromType; their names play no part. The place goes in
        ' as @ReceiveFromType.
        SqlText = "Exec scm_spRecords @RecordName='scm_ItemLedgerLotWise', @DateFrom=?, @DateTo=?, @Administrator=1, @EntryBy='', @BankReconciliationStatus='', @DepositType='', @InvoiceNo='', @ID=?, @ReceiptNumber='', @ReceiveFromType=?, @Branch='', @Location='', @Currency='', @PaymentMethod=''"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@DateFrom", DateFrom)
        cmd.Parameters.AddWithValue("@DateTo", DateTo)
        cmd.Parameters.AddWithValue("@ID", ItemCode)
        cmd.Parameters.AddWithValue("@ReceiveFromType", Place)
        da.SelectCommand = cmd
        ds.EnforceConstraints = False
        If ds.Tables("StockInReport") IsNot Nothing Then ds.Tables("StockInReport").Clear()
        da.Fill(ds, "StockInReport")
        ' The returned table is the DataSet's StockInReport. ButtonPrintBill and any later
        ' ItemLedger call clear and refill it, so a caller keeping the table sees its rows
        ' replaced.
        Return ds.Tables("StockInReport")
    End Function

    Private Sub ButtonItemLedger_Click(sender As Object, e As EventArgs) Handles ButtonItemLedger.Click
        If DataGridView1.CurrentRow Is Nothing OrElse DataGridView1.CurrentRow.IsNewRow Then
            MessageBox.Show("Select Item", belnelor)
            Exit Sub
        End If
        Try
            ' The return value isn't kept. The report reads the same StockInReport table that
            ' ItemLedger just filled, for the source and the two picker dates.
            ItemLedger(DataGridView1.CurrentRow.Cells("ProductCode").Value & "", ComboBoxTransferFrom.Text, DateTimePickerDateFrom.Value.Date, DateTimePickerDateTo.Value.Date)
            Dim ReportDoc As New ReportDocument
            ReportDoc.Load(ResourcePath & "\Reports\CrystalReport_scm_ItemLedger.rpt")
            ReportDoc.SetDataSource(ds.Tables("StockInReport"))
            ReportDoc.SetParameterValue("DateFrom", DateTimePickerDateFrom.Value.Date)
            ReportDoc.SetParameterValue("DateTo", DateTimePickerDateTo.Value.Date)
            ReportDoc.SetParameterValue("Company", companyTitle)
            ReportDoc.SetParameterValue("UserName", UserName)
            ReportDoc.SetParameterValue("Summary", CheckBoxSummary.Checked)
            Dim ReportForm As New Report
            ReportForm.CrystalReportViewer1.ReportSource = ReportDoc
            ReportForm.WindowState = FormWindowState.Maximized
            ReportForm.MdiParent = MdiParent
            ReportForm.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' Transfers the lines from the source to the department: the challan, its lines, the stock of
    ''' both places and the requisition marked transferred.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The checks run in order: destination, at least one real line, then each line's quantity
        ' against its Stock cell. Val reads a blank as 0, and 12 against stock 10 fails. The first
        ' failure stops the save.
        If ComboBoxTransferTo.Text = "" Then
            MessageBox.Show("Select Transfer To", belnelor)
            ComboBoxTransferTo.Focus()
            Exit Sub
        End If
        If DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow) = 0 Then
            MessageBox.Show("Select Item", belnelor)
            Exit Sub
        End If
        For Each Line As DataGridViewRow In DataGridView1.Rows
            If Line.IsNewRow Then Continue For
            If Val(Line.Cells("Qty").Value & "") <= 0 Then
                MessageBox.Show("Provide valid quantity", belnelor)
                Line.Selected = True
                Exit Sub
            ElseIf Val(Line.Cells("Qty").Value & "") > Val(Line.Cells("Stock").Value & "") Then
                MessageBox.Show("Not enough stock of " & Line.Cells("dgvProductName").Value & ".", belnelor)
                Line.Selected = True
                Exit Sub
            End If
        Next
        If MessageBox.Show("Are you sure to transfer?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then Exit Sub

        ' A new challan number is drawn only when the box is empty. The saved number stays in the
        ' box afterwards, so printing works at once and a further save would reuse it.
        If TextBoxChallanNo.Text.Trim = "" Then TextBoxChallanNo.Text = NextChallan("scm_ItemDistributeMaster", "TRANSFER_DATE", "D")
        ' The day comes from one picker and the time of day from the other.
        Dim TransferDate As Date = DateTimePickerTransferDate.Value.Date + DateTimePickerTransferTime.Value.TimeOfDay
        ' The master, lines, stock moves and requisition update run as one batch on one command.
        ' The ? markers bind by position, so parameters are added in the same order their
        ' statements are appended.
        Dim Command As New OleDbCommand("", Conn)
        ' Ten markers, with ENTRY_ON coming from getdate(), match the ten values below. TotalPrice
        ' is LineCosts over all lines.
        Dim Sql As String = "INSERT INTO scm_ItemDistributeMaster (CHALLAN_NUMBER, TRANSFER_TO, TRANSFER_DATE, RequisitionNumber, REF_NUMBER, TRANSFER_BY, REMARKS, ENTRY_BY, ENTRY_ON, TotalPrice, TRANSFER_FROM) VALUES (?,?,?,?,?,?,?,?,getdate(),?,?);"
        For Each Value As Object In {TextBoxChallanNo.Text.Trim, ComboBoxTransferTo.Text, TransferDate, TextBoxRequisitionNo.Text, TextBoxREF_NUMBER.Text, TextBoxTransferBy.Text, TextBoxRemarks.Text, UserName, LineCosts(DataGridView1), ComboBoxTransferFrom.Text}
            Command.Parameters.AddWithValue("?", Value)
        Next
        For Each Line As DataGridViewRow In DataGridView1.Rows
            If Line.IsNewRow Then Continue For
            ' Each line has eight markers and eight values, added before StockMove receives the
            ' command, since its statements follow this INSERT in the text.
            Sql &= "INSERT INTO scm_ItemDistribute (CHALLAN_NUMBER, PRODUCT_Code, Quantity, Weight, Size, Price, VAT, BATCH) VALUES (?,?,?,?,?,?,?,?);"
            For Each Value As Object In {TextBoxChallanNo.Text.Trim, Line.Cells("ProductCode").Value & "", Val(Line.Cells("Qty").Value & ""), Val(Line.Cells("Weight").Value & ""), Val(Line.Cells("dgvSize").Value & ""), Val(Line.Cells("UnitPrice").Value & ""), Val(Line.Cells("UnitVAT").Value & ""), Line.Cells("Batch").Value & ""}
                Command.Parameters.AddWithValue("?", Value)
            Next
            ' Stock goes from the source to the department chosen in Transfer To.
            Sql &= StockMove(Command, Line.Cells("ProductCode").Value & "", Val(Line.Cells("Qty").Value & ""), Val(Line.Cells("Weight").Value & ""), Val(Line.Cells("dgvSize").Value & ""), ComboBoxTransferFrom.Text, ComboBoxTransferTo.Text)
        Next
        ' The requisition is marked transferred only when a number is given, and only for the one
        ' whose RequisitionFrom is the destination department. Its two parameters come last, as
        ' its statement does.
        If TextBoxRequisitionNo.Text <> "" Then
            Sql &= "update scm_ItemRequisitionDepartmentMaster set IsTransfered=1 where RequisitionNumber=? and RequisitionFrom=?;"
            Command.Parameters.AddWithValue("?", TextBoxRequisitionNo.Text)
            Command.Parameters.AddWithValue("?", ComboBoxTransferTo.Text)
        End If
        Command.CommandText = Sql
        ' Nothing is refreshed on failure. On success, the list and the product stock at the
        ' source are reloaded.
        If Not RunStatements(Command) Then Exit Sub
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        DisplayData()
        FillProductList()
    End Sub

    Private Sub btnSave_GotFocus(sender As Object, e As EventArgs) Handles btnSave.GotFocus
        btnSave.ForeColor = Color.Red
    End Sub

    Private Sub btnSave_LostFocus(sender As Object, e As EventArgs) Handles btnSave.LostFocus
        btnSave.ForeColor = Color.Black
    End Sub

    Private Sub btnSave_MouseHover(sender As Object, e As EventArgs) Handles btnSave.MouseHover
        btnSave.ForeColor = Color.Red
    End Sub

    Private Sub btnSave_MouseLeave(sender As Object, e As EventArgs) Handles btnSave.MouseLeave
        btnSave.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' The distribution token of the challan: its lines with the item names and units.
    ''' </summary>
    Private Sub ButtonPrintBill_Click(sender As Object, e As EventArgs) Handles ButtonPrintBill.Click
        ' The token is printed for the number in TextBoxChallanNo, filled by a save, a picked row
        ' or typing.
        If TextBoxChallanNo.Text = "" Then
            MessageBox.Show("Provide Challan No.", belnelor)
            TextBoxChallanNo.Focus()
            Exit Sub
        End If
        Try
            ' The cost per line is worked out in the query: quantity 4 at price 12.5 gives 50. The
            ' inner join means a challan without lines returns no rows.
            SqlText = "select m.*, d.PRODUCT_Code, d.Quantity, d.Weight, d.Size, d.Price, d.Quantity * d.Price as CostPrice, d.BATCH, i.ItemName, i.ItemUnit from scm_ItemDistributeMaster m join scm_ItemDistribute d on d.CHALLAN_NUMBER=m.CHALLAN_NUMBER left join scm_Items i on i.ItemCode=d.PRODUCT_Code where m.CHALLAN_NUMBER=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@InvoiceNo", TextBoxChallanNo.Text)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If ds.Tables("StockInReport") IsNot Nothing Then ds.Tables("StockInReport").Clear()
            da.Fill(ds, "StockInReport")
            Dim ReportDoc As New CrystalReport_scm_DistributionToken
            ReportDoc.SetDataSource(ds.Tables("StockInReport"))
            ReportDoc.SetParameterValue("PadPrint", CheckBoxPadPrint.Checked)
            Dim ReportForm As New Report
            ReportForm.CrystalReportViewer1.ReportSource = ReportDoc
            ReportForm.WindowState = FormWindowState.Maximized
            ReportForm.MdiParent = MdiParent
            ReportForm.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub DataGridViewMaterialReceive_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewMaterialReceive.CellClick
        ' Picking a row only sets the challan number for printing; double-clicking the row header
        ' loads the whole challan.
        If e.RowIndex >= 0 Then TextBoxChallanNo.Text = DataGridViewMaterialReceive.Item("CHALLAN_NUMBER", e.RowIndex).Value & ""
    End Sub

    ''' <summary>
    ''' Opens a listed distribution: its header and lines come back into the form.
    ''' </summary>
    Private Sub DataGridViewMaterialReceive_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridViewMaterialReceive.RowHeaderMouseDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim ChallanNo As String = DataGridViewMaterialReceive.Item("CHALLAN_NUMBER", e.RowIndex).Value & ""
        ' The query returns one row per line, with the header columns repeated. A challan without
        ' lines leaves the grid empty and the header fields untouched.
        cmd = New OleDbCommand("select m.*, d.PRODUCT_Code, d.Quantity, d.Weight, d.Size, d.Price, d.BATCH, i.ItemName from scm_ItemDistributeMaster m join scm_ItemDistribute d on d.CHALLAN_NUMBER=m.CHALLAN_NUMBER left join scm_Items i on i.ItemCode=d.PRODUCT_Code where m.CHALLAN_NUMBER=?", Conn)
        cmd.Parameters.AddWithValue("@ChallanNo", ChallanNo)
        da.SelectCommand = cmd
        If ds.Tables("ExistingDistribution") IsNot Nothing Then ds.Tables("ExistingDistribution").Clear()
        da.Fill(ds, "ExistingDistribution")
        DataGridView1.Rows.Clear()
        For Each Line As DataRow In ds.Tables("ExistingDistribution").Rows
            Dim i As Integer = DataGridView1.Rows.Add()
            ' Rows added in code get their SN here, since RowEnter numbers only the rows entered.
            DataGridView1.Item("SN", i).Value = i + 1
            DataGridView1.Item("ProductCode", i).Value = Line("PRODUCT_Code")
            DataGridView1.Item("dgvProductName", i).Value = Line("ItemName")
            DataGridView1.Item("Qty", i).Value = Line("Quantity")
            DataGridView1.Item("Weight", i).Value = Line("Weight")
            DataGridView1.Item("dgvSize", i).Value = Line("Size")
            DataGridView1.Item("UnitPrice", i).Value = Line("Price")
            DataGridView1.Item("Batch", i).Value = Line("BATCH")
            ' The header columns are the same on every row, so setting them inside the loop leaves
            ' the challan's values.
            TextBoxChallanNo.Text = ChallanNo
            ComboBoxTransferTo.Text = Line("TRANSFER_TO") & ""
            TextBoxRemarks.Text = Line("REMARKS") & ""
        Next
    End Sub

    ''' <summary>
    ''' The production schedules to pick from; the one picked comes back through gSearchValue.
    ''' </summary>
    Private Sub ButtonProductionScheduleNo_Click(sender As Object, e As EventArgs) Handles ButtonProductionScheduleNo.Click
        Dim FGS As New FormGeneralSearch
        ' The value is emptied first so a value left from an earlier search isn't taken for this
        ' one.
        gSearchValue = ""
        FGS.PassQuery("select ScheduleNo, PlanNo, StyleNo, ScheduleQty, ProductionStartDate, ProductionEndDate from scm_PlanningSchedule where ScheduleStatus is null or ScheduleStatus=1")
    End Sub

    Private Sub ButtonProductionScheduleNo_GotFocus(sender As Object, e As EventArgs) Handles ButtonProductionScheduleNo.GotFocus
        ' When focus comes back to the button, the first #-separated field of the value becomes
        ' the schedule number: "S7#P2#" gives "S7". An empty field leaves the box alone. The value
        ' is then emptied so a later focus does not apply it again.
        gSearchValue &= "#"
        If gSearchValue.Split("#"c)(0) <> "" Then TextBoxProductionScheduleNo.Text = gSearchValue.Split("#"c)(0)
        gSearchValue = ""
    End Sub

    ''' <summary>
    ''' Lines for the schedule's items of the chosen department, each with what the schedule requires.
    ''' </summary>
    Private Sub TextBoxProductionScheduleNo_TextChanged(sender As Object, e As EventArgs) Handles TextBoxProductionScheduleNo.TextChanged
        ' This runs on every change, including each typed character. Items are matched to the
        ' schedule by name, not by code.
        If TextBoxProductionScheduleNo.Text = "" Then Exit Sub
        cmd = New OleDbCommand("select i.ItemCode, s.ScheduleRequiredQty from scm_PlanningScheduleItems s join scm_Items i on i.ItemName=s.ItemName where s.ScheduleNo=? order by s.SN", Conn)
        cmd.Parameters.AddWithValue("@ScheduleNo", TextBoxProductionScheduleNo.Text)
        da.SelectCommand = cmd
        If ds.Tables("ScheduleItems") IsNot Nothing Then ds.Tables("ScheduleItems").Clear()
        da.Fill(ds, "ScheduleItems")
        ' A schedule with no matched items leaves the current lines alone; otherwise they are
        ' replaced.
        If ds.Tables("ScheduleItems").Rows.Count = 0 Then Exit Sub
        DataGridView1.Rows.Clear()
        For Each Item As DataRow In ds.Tables("ScheduleItems").Rows
            AddItemLine(DataGridView1, Item("ItemCode"), ComboBoxTransferFrom.Text)
            ' Required goes to the last real row. With the placeholder row allowed, Rows.Count
            ' counts it too, so with three lines Count is 4 and index 2 is written.
            DataGridView1.Item("Required", DataGridView1.Rows.Count - If(DataGridView1.AllowUserToAddRows, 2, 1)).Value = Item("ScheduleRequiredQty")
        Next
        TextBoxREF_NUMBER.Text = TextBoxProductionScheduleNo.Text
    End Sub

    Private Sub LabelFile_Click(sender As Object, e As EventArgs) Handles LabelFile.Click
        ' The default name is the challan number, or Distribution when there is none, with .xml
        ' added. The path is taken only on OK.
        SaveFileDialog1.FileName = If(TextBoxChallanNo.Text = "", "Distribution", TextBoxChallanNo.Text) & ".xml"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then TextBoxFile.Text = SaveFileDialog1.FileName
    End Sub

    Private Sub TextBoxFile_TextChanged(sender As Object, e As EventArgs) Handles TextBoxFile.TextChanged
        ' Creating the data file needs a path.
        ButtonCreateDataFile.Enabled = TextBoxFile.Text <> ""
    End Sub

    ''' <summary>
    ''' Mails the challan's data file to the address given, through the SMTP settings of
    ''' 'scm Item Distribute' in EmailCommunication.
    ''' </summary>
    Private Sub ButtonSendEmail_Click(sender As Object, e As EventArgs) Handles ButtonSendEmail.Click
        ' The file must exist on disk, so it has to be created before mailing.
        If TextBoxEmailTo.Text.Trim = "" OrElse TextBoxFile.Text = "" OrElse Not IO.File.Exists(TextBoxFile.Text) Then
            MessageBox.Show("Provide Mail To and create the data file first.", belnelor)
            Exit Sub
        End If
        Try
            SqlText = "SELECT [NetworkCredentialUserName],[NetworkCredentialPassword],[SMTPHost],[MailFrom],[SMTPPort],[MailSubject],[MailBody] FROM [EmailCommunication] Where EmailFor='scm Item Distribute'"
            da.SelectCommand = New OleDbCommand(SqlText, Conn)
            If ds.Tables("EmailSettings") IsNot Nothing Then ds.Tables("EmailSettings").Clear()
            da.Fill(ds, "EmailSettings")
            ' Only the first settings row is used.
            If ds.Tables("EmailSettings").Rows.Count = 0 Then
                MessageBox.Show("Mail settings are missing.", belnelor)
                Exit Sub
            End If
            With ds.Tables("EmailSettings").Rows(0)
                ' The port goes through Val, so an empty or non-numeric setting gives 0.
                Dim Client As New System.Net.Mail.SmtpClient(.Item("SMTPHost") & "", CInt(Val(.Item("SMTPPort") & "")))
                ' Credentials are set only when a user name is stored; otherwise the client keeps
                ' its defaults.
                If .Item("NetworkCredentialUserName") & "" <> "" Then Client.Credentials = New System.Net.NetworkCredential(CStr(.Item("NetworkCredentialUserName") & ""), CStr(.Item("NetworkCredentialPassword") & ""))
                ' The subject is the stored subject, a space, then the challan number. Using
                ' disposes the message and, with it, the attachment's file handle.
                Using Message As New System.Net.Mail.MailMessage(CStr(.Item("MailFrom") & ""), TextBoxEmailTo.Text.Trim, CStr(.Item("MailSubject") & " " & TextBoxChallanNo.Text), CStr(.Item("MailBody") & ""))
                    Message.Attachments.Add(New System.Net.Mail.Attachment(TextBoxFile.Text))
                    Client.Send(Message)
                End Using
            End With
            MessageBox.Show("Email sent.", belnelor)
        Catch ex As Exception
            ' Any failure, from the settings query to the send, is shown as its message.
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
End Class
