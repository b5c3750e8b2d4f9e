Imports System.Data.OleDb
Imports System.Drawing
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class scm_DepartmentItemReturn

    Private Sub scm_DepartmentItemReturn_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        frmshown = 1
    End Sub

    Private Sub TextBoxItemCode_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxItemCode.KeyUp
        ' Only Enter with a non-blank trimmed code adds a line, and other keys or blank input
        ' leave the grid alone. AddItemLine's Boolean decides the rest: True clears the box for
        ' the next code, and False keeps the text so the user can correct it.
        If e.KeyCode <> Keys.Enter OrElse TextBoxItemCode.Text.Trim = "" Then Exit Sub
        If AddItemLine(DataGridView1, TextBoxItemCode.Text.Trim, ComboBoxDepartment.Text) Then
            TextBoxItemCode.Text = ""
        Else
            MessageBox.Show("Item did not found.", belnelor)
        End If
    End Sub

    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        ' ShowNameCombo is handed the row currently tracked and returns the row to keep. LostFocus
        ' later uses that value to know which grid row the picked name belongs to.
        DatagridProductNameRow = ShowNameCombo(DataGridView1, ComboBoxProductName, e, DatagridProductNameRow)
    End Sub

    Private Sub ComboBoxProductName_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxProductName.LostFocus
        ' The name picked in the combo is applied to the row saved in DatagridProductNameRow, with
        ' the department text, and then the combo is hidden.
        SetLineItem(DataGridView1, DatagridProductNameRow, ComboBoxProductName.Text, ComboBoxDepartment.Text)
        ComboBoxProductName.Visible = False
    End Sub

    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' Header events arrive with RowIndex -1 and are ignored. A Qty or UnitPrice edit
        ' recomputes the total. A non-empty ProductCodeSearch cell is passed to AddItemLine, whose
        ' result is not checked here, so an unknown code shows no message. The & "" turns a
        ' Nothing cell into "" so the empty test works.
        If e.RowIndex < 0 Then Exit Sub
        Dim ColumnName As String = DataGridView1.Columns(e.ColumnIndex).Name
        If ColumnName = "Qty" OrElse ColumnName = "UnitPrice" Then
            TextBoxTotalCostPrice.Text = LineCosts(DataGridView1)
        ElseIf ColumnName = "ProductCodeSearch" AndAlso DataGridView1.Item("ProductCodeSearch", e.RowIndex).Value & "" <> "" Then
            AddItemLine(DataGridView1, DataGridView1.Item("ProductCodeSearch", e.RowIndex).Value, ComboBoxDepartment.Text)
        End If
    End Sub

    Private Sub DataGridView1_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            If Not DataGridView1.Rows(i).IsNewRow Then DataGridView1.Item("SN", i).Value = i + 1
        Next
        TextBoxTotalCostPrice.Text = LineCosts(DataGridView1)
    End Sub

    Private Sub DataGridView1_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        ' Entering a row, including the new row, gives it SN equal to its position plus one.
        DataGridView1.Item("SN", e.RowIndex).Value = e.RowIndex + 1
    End Sub

    Private Sub DataGridView1_GotFocus(sender As Object, e As EventArgs) Handles DataGridView1.GotFocus
        ' The grid cannot be used before Return To is chosen, because focus is sent back to that
        ' combo.
        If ComboBoxReturnTo.Text = "" Then
            ComboBoxReturnTo.Focus()
            MessageBox.Show("Select Return To", belnelor)
        End If
    End Sub

    Private Sub DataGridView1_Scroll(sender As Object, e As ScrollEventArgs) Handles DataGridView1.Scroll
        ' After a scroll or sort, the row in DatagridProductNameRow may no longer be where the
        ' combo was opened, so the combo is hidden.
        ComboBoxProductName.Visible = False
    End Sub

    Private Sub DataGridView1_Sorted(sender As Object, e As EventArgs) Handles DataGridView1.Sorted
        ComboBoxProductName.Visible = False
    End Sub

    Private Sub LabelRemoveItem_Click(sender As Object, e As EventArgs) Handles LabelRemoveItem.Click
        ' The new row cannot be removed, so it is excluded. Removing a row raises RowsRemoved,
        ' which renumbers and retotals.
        If DataGridView1.CurrentRow IsNot Nothing AndAlso Not DataGridView1.CurrentRow.IsNewRow Then DataGridView1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)
    End Sub

    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        DisplayData()
    End Sub

    ''' <summary>
    ''' Takes the lines out of the department's stock back into the warehouse, under one challan.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Checks run in this order: Return To, at least one real line, then each line's quantity.
        ' The first bad line stops the save and is selected. Val of a blank cell is 0, so a
        ' missing Qty is rejected. Qty 5 against Stock 3 gives the stock message.
        If ComboBoxReturnTo.Text = "" Then
            MessageBox.Show("Select Return To", belnelor)
            ComboBoxReturnTo.Focus()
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
        If MessageBox.Show("Are you sure to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then Exit Sub

        ' A challan number is generated only when the box is empty, so all lines of this save
        ' share one number.
        If TextBoxChallanNo.Text.Trim = "" Then TextBoxChallanNo.Text = NextChallan("scm_DepartmentItemReturn", "RETURN_DATE", "R")
        ' Combines the date part of one picker with the time of day of the other.
        Dim ReturnDate As Date = DateTimePickerReturnDate.Value.Date + DateTimePickerConsumeTime.Value.TimeOfDay
        ' One command carries every line. OleDb binds ? by position, so the value array must
        ' follow the column order. Each insert has 14 placeholders, since ENTRY_ON uses getdate(),
        ' and 14 values. CostPrice is Qty × UnitPrice, for example 4 × 12.5 = 50.
        Dim Command As New OleDbCommand("", Conn)
        Dim Sql As String = ""
        For Each Line As DataGridViewRow In DataGridView1.Rows
            If Line.IsNewRow Then Continue For
            Sql &= "INSERT INTO scm_DepartmentItemReturn (CHALLAN_NUMBER, ItemCode, RETURN_FROM, RETURN_DATE, BATCH, QUANTITY, Weight, Size, PRICE, ORDER_REF_NUMBER, RETURN_TO, REMARKS, ENTRY_BY, ENTRY_ON, CostPrice) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,getdate(),?);"
            For Each Value As Object In {TextBoxChallanNo.Text.Trim, Line.Cells("ProductCode").Value & "", ComboBoxDepartment.Text, ReturnDate, Line.Cells("Batch").Value & "", Val(Line.Cells("Qty").Value & ""), Val(Line.Cells("Weight").Value & ""), Val(Line.Cells("dgvSize").Value & ""), Val(Line.Cells("UnitPrice").Value & ""), TextBoxREF_NUMBER.Text, ComboBoxReturnTo.Text, TextBoxRemarks.Text, UserName, Val(Line.Cells("Qty").Value & "") * Val(Line.Cells("UnitPrice").Value & "")}
                Command.Parameters.AddWithValue("?", Value)
            Next
            ' StockMove gets the same Command, and the SQL it returns follows this line's insert
            ' in the text, so parameters it adds come after this line's fourteen.
            Sql &= StockMove(Command, Line.Cells("ProductCode").Value & "", Val(Line.Cells("Qty").Value & ""), Val(Line.Cells("Weight").Value & ""), Val(Line.Cells("dgvSize").Value & ""), ComboBoxDepartment.Text, ComboBoxReturnTo.Text)
        Next
        Command.CommandText = Sql
        ' All statements run in one RunStatements call. On False the grid and challan number stay
        ' as they are, so a retry reuses the same challan.
        If Not RunStatements(Command) Then Exit Sub
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        ' The saved challan becomes the print selection. The challan box is then cleared, so the
        ' next save generates a new number.
        TextBoxInvNo.Text = TextBoxChallanNo.Text
        DataGridView1.Rows.Clear()
        TextBoxChallanNo.Text = ""
        DisplayData()
    End Sub

    Private Sub btnSave_GotFocus(sender As Object, e As EventArgs) Handles btnSave.GotFocus
        ' Focus and mouse hover both turn the Save caption red, and leaving turns it black.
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

    Private Sub DataGridViewMaterialReceive_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewMaterialReceive.CellClick
        ' Clicking a record selects its challan for Print Bill, and header clicks are ignored.
        If e.RowIndex >= 0 Then TextBoxInvNo.Text = DataGridViewMaterialReceive.Item("CHALLAN_NUMBER", e.RowIndex).Value & ""
    End Sub

    Private Sub ButtonClearAll_Click(sender As Object, e As EventArgs) Handles ButtonClearAll.Click
        DataGridView1.Rows.Clear()
        TextBoxChallanNo.Text = ""
        TextBoxREF_NUMBER.Text = ""
        TextBoxRemarks.Text = ""
        TextBoxItemCode.Text = ""
        TextBoxTotalCostPrice.Text = ""
        ComboBoxProductName.Visible = False
    End Sub

    ''' <summary>
    ''' The slip of the picked challan: its lines with the item names.
    ''' </summary>
    Private Sub ButtonPrintBill_Click(sender As Object, e As EventArgs) Handles ButtonPrintBill.Click
        If TextBoxInvNo.Text = "" Then
            MessageBox.Show("Select a record.", belnelor)
            Exit Sub
        End If
        Try
            ' The left join keeps lines whose item is missing from scm_Items, with an empty name
            ' and unit.
            cmd = New OleDbCommand("select c.*, i.ItemName, i.ItemUnit from scm_DepartmentItemReturn c left join scm_Items i on i.ItemCode=c.ItemCode where c.CHALLAN_NUMBER=?", Conn)
            cmd.Parameters.AddWithValue("@ChallanNo", TextBoxInvNo.Text)
            da.SelectCommand = cmd
            ' Earlier rows in StockInReport are cleared so challans do not mix. The report is
            ' bound to that table by name.
            ds.EnforceConstraints = False
            If ds.Tables("StockInReport") IsNot Nothing Then ds.Tables("StockInReport").Clear()
            da.Fill(ds, "StockInReport")
            Dim ReportDoc As New CrystalReport_scm_DistributionToken
            ReportDoc.SetDataSource(ds.Tables("StockInReport"))
            ' PadPrint passes the checkbox state to the report.
            ReportDoc.SetParameterValue("PadPrint", CheckBoxPadPrint.Checked)
            Dim ReportForm As New Report
            ReportForm.CrystalReportViewer1.ReportSource = ReportDoc
            ReportForm.WindowState = FormWindowState.Maximized
            ' The viewer opens as a child of this form's MDI parent.
            ReportForm.MdiParent = MdiParent
            ReportForm.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
End Class
