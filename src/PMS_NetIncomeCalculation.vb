' Queries a stored procedure for income and expense transactions between two date-times and splits
' the rows into an income grid and an expense grid, filtered by the user and income-head radio
' buttons. It keeps totals in text boxes and prints the grid contents through a Crystal Reports
' document. LoadData fills both grids, and grid change events recompute the income and expense
' totals. Their TextChanged handlers then derive net income. The frmShown flag is set in the Shown
' event, and until then the total handlers and the radio-button reloads do nothing.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Public Class PMS_NetIncomeCalculation

    ''' <summary>
    ''' Runs before Shown, so frmShown is still 0 and nothing set here triggers a reload or a total
    ''' calculation.
    ''' </summary>
    Private Sub FormPatientManagementNetIncomeCalculation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' Parse gives today's date at midnight; only the time part is used later, through
        ' ToLongTimeString, so the default start time is 00:00:00 on whatever date DTPFrom holds.
        DateTimePickerTimeFrom.Value = DateTime.Parse("00:00:00 AM")
        If Me.Text = "Inventory User Wise Net Income" Then
            GroupBox1.Visible = False
        End If
        ' IIf returns an Object that is converted to Boolean, so the controls in GroupBox2 are
        ' enabled only when UserType is exactly "Administrator".
        GroupBox2.Enabled = IIf(UserType = "Administrator", True, False)
    End Sub
   
    ''' <summary>
    ''' Loads data whether or not the form has been shown, unlike the radio-button handlers, which
    ''' check frmShown.
    ''' </summary>
    Private Sub ButtonShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShow.Click
        LoadData()

    End Sub
    Private Sub LoadData()
        ' Joins the date picker's date with the time picker's time as text, and CDate parses the
        ' result under the current culture. For example, midnight in the time picker makes the
        ' range start at the beginning of the DTPFrom day.
        Dim DateFrom As Date = CDate(DTPFrom.Value.Date & " " & DateTimePickerTimeFrom.Value.ToLongTimeString)
        Dim DateTo As Date = CDate(DTPTo.Value.Date & " " & DateTimePickerTimeTo.Value.ToLongTimeString)
        ' OLE DB binds the ? placeholders by position, not by name, so the DateFrom parameter must
        ' be added before DateTo.
        SqlText = "exec spUserWiseNetIncome @DateFrom=?,@DateTo=?"
        If Me.Text = "Inventory User Wise Net Income" Then
            ' The inventory caption selects the same procedure with a fixed module argument; both
            ' forms of the command take the same two date parameters.
            SqlText = "exec spUserWiseNetIncome @DateFrom=?,@DateTo=?,@Module='inv'"
        End If
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand.Parameters.AddWithValue("@DateFrom", DateFrom)
        da.SelectCommand.Parameters.AddWithValue("@DateTo", DateTo)
        ' Without clearing, Fill would append the new result to rows from an earlier query. On the
        ' first call the table does not exist yet, and Fill creates it.
        If ds.Tables("IncomeCalculation") IsNot Nothing Then ds.Tables("IncomeCalculation").Clear()

        da.Fill(ds, "IncomeCalculation")
        ' Clearing the grids raises RowsRemoved, so once the form is shown the totals are
        ' recomputed from the emptied grids before the new rows are added.
        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()
        With ds.Tables("IncomeCalculation")
            ' Each counter tracks the index of the row just appended to its own grid, because the
            ' grids were cleared and Rows.Add appends at the end.
            Dim RowIndex1 As Integer = 0
            Dim RowIndex2 As Integer = 0
            For i As Integer = 0 To .Rows.Count - 1
                ' Rows with TransactionType "Income" go to the income grid, and every other type
                ' goes to the expense grid.
                If .Rows(i).Item("TransactionType") = "Income" Then
                    ' In all-users mode, the all-heads option keeps every income row, and the
                    ' Diagnostic, OPD and IPD options keep only rows whose TransactionSubType
                    ' matches that text exactly.
                    If RadioButtonAllUser.Checked Then
                        If RadioButtonAllHead.Checked Then
                            Me.DataGridView1.Rows.Add()
                            Me.DataGridView1.Item("IncomeUser", RowIndex1).Value = .Rows(i).Item("UserName")
                            Me.DataGridView1.Item("IncomeHead", RowIndex1).Value = .Rows(i).Item("TransactionSubType")
                            Me.DataGridView1.Item("IncomeAmount", RowIndex1).Value = .Rows(i).Item("Amount")
                            RowIndex1 += 1
                        ElseIf RadioButtonDiagnostic.Checked And .Rows(i).Item("TransactionSubType") = "Diagnostic" Then
                            Me.DataGridView1.Rows.Add()
                            Me.DataGridView1.Item("IncomeUser", RowIndex1).Value = .Rows(i).Item("UserName")
                            Me.DataGridView1.Item("IncomeHead", RowIndex1).Value = .Rows(i).Item("TransactionSubType")
                            Me.DataGridView1.Item("IncomeAmount", RowIndex1).Value = .Rows(i).Item("Amount")
                            RowIndex1 += 1
                        ElseIf RadioButtonOPD.Checked And .Rows(i).Item("TransactionSubType") = "OPD" Then
                            Me.DataGridView1.Rows.Add()
                            Me.DataGridView1.Item("IncomeUser", RowIndex1).Value = .Rows(i).Item("UserName")
                            Me.DataGridView1.Item("IncomeHead", RowIndex1).Value = .Rows(i).Item("TransactionSubType")
                            Me.DataGridView1.Item("IncomeAmount", RowIndex1).Value = .Rows(i).Item("Amount")
                            RowIndex1 += 1
                        ElseIf RadioButtonIPD.Checked And .Rows(i).Item("TransactionSubType") = "IPD" Then
                            Me.DataGridView1.Rows.Add()
                            Me.DataGridView1.Item("IncomeUser", RowIndex1).Value = .Rows(i).Item("UserName")
                            Me.DataGridView1.Item("IncomeHead", RowIndex1).Value = .Rows(i).Item("TransactionSubType")
                            Me.DataGridView1.Item("IncomeAmount", RowIndex1).Value = .Rows(i).Item("Amount")
                            RowIndex1 += 1
                        End If
                    Else
                        ' Current-user mode applies the same head filter and also requires the
                        ' row's UserName to equal the logged-in UserName, ignoring case.
                        If RadioButtonAllHead.Checked Then
                            If .Rows(i).Item("UserName").ToString.ToUpper = UserName.ToString.ToUpper Then
                                Me.DataGridView1.Rows.Add()
                                Me.DataGridView1.Item("IncomeUser", RowIndex1).Value = .Rows(i).Item("UserName")
                                Me.DataGridView1.Item("IncomeHead", RowIndex1).Value = .Rows(i).Item("TransactionSubType")
                                Me.DataGridView1.Item("IncomeAmount", RowIndex1).Value = .Rows(i).Item("Amount")
                                RowIndex1 += 1
                            End If

                        ElseIf RadioButtonDiagnostic.Checked And .Rows(i).Item("TransactionSubType") = "Diagnostic" Then
                            If .Rows(i).Item("UserName").ToString.ToUpper = UserName.ToString.ToUpper Then
                                Me.DataGridView1.Rows.Add()
                                Me.DataGridView1.Item("IncomeUser", RowIndex1).Value = .Rows(i).Item("UserName")
                                Me.DataGridView1.Item("IncomeHead", RowIndex1).Value = .Rows(i).Item("TransactionSubType")
                                Me.DataGridView1.Item("IncomeAmount", RowIndex1).Value = .Rows(i).Item("Amount")
                                RowIndex1 += 1
                            End If
                        ElseIf RadioButtonOPD.Checked And .Rows(i).Item("TransactionSubType") = "OPD" Then
                            If .Rows(i).Item("UserName").ToString.ToUpper = UserName.ToString.ToUpper Then
                                Me.DataGridView1.Rows.Add()
                                Me.DataGridView1.Item("IncomeUser", RowIndex1).Value = .Rows(i).Item("UserName")
                                Me.DataGridView1.Item("IncomeHead", RowIndex1).Value = .Rows(i).Item("TransactionSubType")
                                Me.DataGridView1.Item("IncomeAmount", RowIndex1).Value = .Rows(i).Item("Amount")
                                RowIndex1 += 1
                            End If
                        ElseIf RadioButtonIPD.Checked And .Rows(i).Item("TransactionSubType") = "IPD" Then
                            If .Rows(i).Item("UserName").ToString.ToUpper = UserName.ToString.ToUpper Then
                                Me.DataGridView1.Rows.Add()
                                Me.DataGridView1.Item("IncomeUser", RowIndex1).Value = .Rows(i).Item("UserName")
                                Me.DataGridView1.Item("IncomeHead", RowIndex1).Value = .Rows(i).Item("TransactionSubType")
                                Me.DataGridView1.Item("IncomeAmount", RowIndex1).Value = .Rows(i).Item("Amount")
                                RowIndex1 += 1
                            End If
                        End If
                    End If
                Else
                    ' Expense rows are filtered only by the user choice; the head radio buttons
                    ' have no effect on them.
                    If RadioButtonAllUser.Checked Then
                        Me.DataGridView2.Rows.Add()
                        Me.DataGridView2.Item("ExpenseUser", RowIndex2).Value = .Rows(i).Item("UserName")
                        Me.DataGridView2.Item("ExpenseHead", RowIndex2).Value = .Rows(i).Item("TransactionSubType")
                        Me.DataGridView2.Item("ExpenseAmount", RowIndex2).Value = .Rows(i).Item("Amount")
                        RowIndex2 += 1
                    Else
                        If .Rows(i).Item("UserName").ToString.ToUpper = UserName.ToString.ToUpper Then
                            Me.DataGridView2.Rows.Add()
                            Me.DataGridView2.Item("ExpenseUser", RowIndex2).Value = .Rows(i).Item("UserName")
                            Me.DataGridView2.Item("ExpenseHead", RowIndex2).Value = .Rows(i).Item("TransactionSubType")
                            Me.DataGridView2.Item("ExpenseAmount", RowIndex2).Value = .Rows(i).Item("Amount")
                            RowIndex2 += 1
                        End If
                    End If
                End If
            Next

        End With
    End Sub
    ''' <summary>
    ''' Stays 0 until the Shown event sets it to 1, so events raised while the form is being built
    ''' and loaded are ignored.
    ''' </summary>
    Dim frmShown As Integer = 0
    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If frmShown = 0 Then Exit Sub
        ' Adding a row and setting the user and head cells also raise this event, but only a
        ' change in the amount column recomputes the total. The total is rebuilt over every row,
        ' not adjusted incrementally: amounts 150 and 50 give 200.
        If e.ColumnIndex = DataGridView1.Columns.Item("IncomeAmount").Index Then
            Dim total As Double = 0
            For X As Integer = 0 To DataGridView1.Rows.Count - 1
                total += Val(DataGridView1.Item("IncomeAmount", X).Value)
            Next
            ' Assigning the Double converts it to text, which raises TextBoxIncome_TextChanged and
            ' refreshes the net income.
            TextBoxIncome.Text = total
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the income total over whatever rows remain after rows are removed, including
    ''' after the Rows.Clear in LoadData.
    ''' </summary>
    Private Sub DataGridView1_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        If frmShown = 0 Then Exit Sub
        Dim total As Double = 0
        For X As Integer = 0 To DataGridView1.Rows.Count - 1
            total += Val(DataGridView1.Item("IncomeAmount", X).Value)
        Next
        TextBoxIncome.Text = total
    End Sub

    ''' <summary>
    ''' Mirrors the income handler for the expense grid's amount column and TextBoxExpense.
    ''' </summary>
    Private Sub DataGridView2_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellValueChanged
        If frmShown = 0 Then Exit Sub
        If e.ColumnIndex = DataGridView2.Columns.Item("ExpenseAmount").Index Then
            Dim total As Double = 0
            For X As Integer = 0 To DataGridView2.Rows.Count - 1
                total += Val(DataGridView2.Item("ExpenseAmount", X).Value)
            Next
            TextBoxExpense.Text = total
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the income RowsRemoved handler for the expense grid.
    ''' </summary>
    Private Sub DataGridView2_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DataGridView2.RowsRemoved
        If frmShown = 0 Then Exit Sub
        Dim total As Double = 0
        For X As Integer = 0 To DataGridView2.Rows.Count - 1
            total += Val(DataGridView2.Item("ExpenseAmount", X).Value)
        Next
        TextBoxExpense.Text = total
    End Sub

    Private Sub TextBoxIncome_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxIncome.TextChanged
        ' Val reads the leading number of each box, so income 200 and expense 75 give 125.
        ' TextBoxExpense_TextChanged repeats this calculation so that either total keeps the net
        ' current.
        TextBoxNetIncome.Text = Val(TextBoxIncome.Text) - Val(TextBoxExpense.Text)
    End Sub

    ''' <summary>
    ''' Wired to RadioButtonDiagnostic despite its name. CheckedChanged fires for the button that
    ''' loses its check as well as the one that gains it, so a switch between two wired buttons in
    ''' one group runs LoadData twice.
    ''' </summary>
    Private Sub RadioButtonRegistrationHead_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonDiagnostic.CheckedChanged
        If frmShown = 1 Then LoadData()
    End Sub

    Private Sub RadioButtonAllHead_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonAllHead.CheckedChanged
        If frmShown = 1 Then LoadData()
    End Sub

    ''' <summary>
    ''' Wired to RadioButtonIPD despite its name.
    ''' </summary>
    Private Sub RadioButtonAccommodationHead_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonIPD.CheckedChanged
        If frmShown = 1 Then LoadData()
    End Sub

    Private Sub RadioButtonAllUser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonAllUser.CheckedChanged
        If frmShown = 1 Then LoadData()
    End Sub

    Private Sub RadioButtonCurrentUser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCurrentUser.CheckedChanged
        If frmShown = 1 Then LoadData()
    End Sub

    ''' <summary>
    ''' Shown fires after Load, so from this point radio-button changes reload the data and grid
    ''' changes update the totals.
    ''' </summary>
    Private Sub FormPatientManagementNetIncomeCalculation_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        frmShown = 1
    End Sub

    Private Sub TextBoxExpense_TextChanged(sender As Object, e As EventArgs) Handles TextBoxExpense.TextChanged
        TextBoxNetIncome.Text = Val(TextBoxIncome.Text) - Val(TextBoxExpense.Text)
    End Sub

    ''' <summary>
    ''' Rebuilds the same date range as LoadData, then copies the grid contents into a new table
    ''' instead of requerying, so the printout matches what is on screen, filters included.
    ''' </summary>
    Private Sub ButtonPrint_Click(sender As Object, e As EventArgs) Handles ButtonPrint.Click
        Me.Cursor = Cursors.WaitCursor
        Dim DateFrom As Date = CDate(DTPFrom.Value.Date & " " & DateTimePickerTimeFrom.Value.ToLongTimeString)
        Dim DateTo As Date = CDate(DTPTo.Value.Date & " " & DateTimePickerTimeTo.Value.ToLongTimeString)
      
        ' Holds one row per grid row, income rows first and then expense rows, each tagged with
        ' its TransactionType.
        Dim tbl As New DataTable
        Dim column As DataColumn

        column = New DataColumn()
        column.DataType = System.Type.GetType("System.String")
        column.ColumnName = "TransactionType"
        tbl.Columns.Add(column)

        column = New DataColumn()
        column.DataType = System.Type.GetType("System.String")
        column.ColumnName = "User"
        tbl.Columns.Add(column)
        column = New DataColumn()
        column.DataType = System.Type.GetType("System.String")
        column.ColumnName = "Head"
        tbl.Columns.Add(column)
        column = New DataColumn()
        column.DataType = System.Type.GetType("System.Double")
        column.ColumnName = "Amount"
        tbl.Columns.Add(column)
        column = New DataColumn()
        column.DataType = System.Type.GetType("System.Double")
        column.ColumnName = "TotalIncome"
        tbl.Columns.Add(column)
        column = New DataColumn()
        column.DataType = System.Type.GetType("System.Double")
        column.ColumnName = "TotalExpense"
        tbl.Columns.Add(column)
        column = New DataColumn()
        column.DataType = System.Type.GetType("System.Double")
        column.ColumnName = "NetIncome"
        tbl.Columns.Add(column)

        Dim newrow As DataRow

        For i = 0 To DataGridView1.Rows.Count - 1
            newrow = tbl.NewRow
            newrow.Item("TransactionType") = "Income"
            newrow.Item("User") = DataGridView1.Item("IncomeUser", i).Value
            newrow.Item("Head") = DataGridView1.Item("IncomeHead", i).Value
            newrow.Item("Amount") = DataGridView1.Item("IncomeAmount", i).Value
            ' The three totals are repeated on every row, so the report can read them from any
            ' row. Val gives 0 for an empty box.
            newrow.Item("TotalIncome") = Val(TextBoxIncome.Text)
            newrow.Item("TotalExpense") = Val(TextBoxExpense.Text)
            newrow.Item("NetIncome") = Val(TextBoxNetIncome.Text)
            tbl.Rows.Add(newrow)

        Next
        For i = 0 To DataGridView2.Rows.Count - 1
            newrow = tbl.NewRow
            newrow.Item("TransactionType") = "Expense"
            newrow.Item("User") = DataGridView2.Item("ExpenseUser", i).Value
            newrow.Item("Head") = DataGridView2.Item("ExpenseHead", i).Value
            newrow.Item("Amount") = DataGridView2.Item("ExpenseAmount", i).Value
            newrow.Item("TotalIncome") = Val(TextBoxIncome.Text)
            newrow.Item("TotalExpense") = Val(TextBoxExpense.Text)
            newrow.Item("NetIncome") = Val(TextBoxNetIncome.Text)

            tbl.Rows.Add(newrow)

        Next


        ' The report is loaded from the Reports folder under ResourcePath, and it must define the
        ' DateFrom, DateTo, CompanyTitle and UserName parameters set below.
        Dim myreport As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Try
            myreport.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
            myreport.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
            Dim RptShow As New Report


            myreport.Load(ResourcePath & "\Reports\" & "CrystalReportPMSIncomeCalculation.rpt")
            myreport.SetDataSource(tbl)
            myreport.SetParameterValue("DateFrom", DateFrom)
            myreport.SetParameterValue("DateTo", DateTo)
            myreport.SetParameterValue("CompanyTitle", companyTitle)
            myreport.SetParameterValue("UserName", UserName)
            RptShow.CrystalReportViewer1.ReportSource = myreport
            RptShow.WindowState = FormWindowState.Maximized
            ' The viewer opens as a child of the same MDI parent as this form.
            RptShow.MdiParent = Me.MdiParent
            RptShow.Show()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
        ' Restores the cursor on both the success path and the failure path.
        Me.Cursor = Cursors.Default
    End Sub
End Class
