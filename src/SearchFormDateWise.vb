' Lets the user pick a date-time range and list loan items that a stored procedure returns for the
' supplier in LabelSupplier. The user then ticks rows, gives each one an adjusted quantity and
' type, and the choices are handed back through foundValues. The form's caption decides which
' procedure runs and which branch builds the grid and the result. The four picker handlers keep
' FromDateTime and ToDateTime current, ButtonShow_Click reads them to fill the shared DataSet
' table, and ButtonOkay_Click reads the grid that this fill produced. For any caption other than
' the two loan captions, no parameters are added and no grid columns are set up.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Data.OleDb

Public Class SearchFormDateWise
    Dim cmdSelect As OleDbCommand
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    ''' <summary>
    ''' Unbound columns kept as fields, so the same instances are reused across searches; they are
    ''' added to the grid only while it has no columns.
    ''' </summary>
    Dim TextBoxAdjust As New DataGridViewTextBoxColumn
    Dim TextBoxAdjustType As New DataGridViewTextBoxColumn
    Dim comboAdjustmentType As New DataGridViewComboBoxColumn
    ''' <summary>
    ''' Combined date and time bounds passed to the procedure; only the picker handlers below update
    ''' them.
    ''' </summary>
    Dim FromDateTime As DateTime
    Dim ToDateTime As DateTime
    ''' <summary>
    ''' The ticked rows, "n|c8-c9-c3-qty-type|" each, for the form that opened this one to read
    ''' after it closes.
    ''' </summary>
    Public foundValues As String = ""

    Private Sub SearchFormDateWise_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Start the range at the beginning and end of the day. Changing the time pickers raises
        ' their ValueChanged handlers, which is where both bounds get their values.
        DateTimePickerTimeFrom.Value = DateTime.Parse("00:00:00 AM")
        DateTimePickerTimeTo.Value = DateTime.Parse("11:59:59 PM")

        ' Empty any earlier result and remove all grid columns, so the next Show adds the
        ' checkbox, quantity and type columns again.
        If Not ds.Tables("TABLE") Is Nothing Then ds.Tables("TABLE").Clear()
        DataGridViewSearchItems.DataSource = Nothing
        DataGridViewSearchItems.Rows.Clear()
        DataGridViewSearchItems.Columns.Clear()

    End Sub

    Private Sub DateTimePickerDateFrom_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerDateFrom.ValueChanged
        ' Each bound is rebuilt as text from one picker's date and the other picker's long time
        ' string, then converted back to DateTime in the current culture. For example, a to-date
        ' of 5 March with a to-time of 11:59:59 PM gives 23:59:59 on 5 March.
        FromDateTime = DateTimePickerDateFrom.Value.Date & " " & DateTimePickerTimeFrom.Value.ToLongTimeString
        ToDateTime = DateTimePickerDateTo.Value.Date & " " & DateTimePickerTimeTo.Value.ToLongTimeString
    End Sub

    ''' <summary>
    ''' Same rebuild as above, so a change to any of the four pickers keeps both bounds in step.
    ''' </summary>
    Private Sub DateTimePickerTimeFrom_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerTimeFrom.ValueChanged
        FromDateTime = DateTimePickerDateFrom.Value.Date & " " & DateTimePickerTimeFrom.Value.ToLongTimeString
        ToDateTime = DateTimePickerDateTo.Value.Date & " " & DateTimePickerTimeTo.Value.ToLongTimeString
    End Sub

    Private Sub DateTimePickerDateTo_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerDateTo.ValueChanged
        FromDateTime = DateTimePickerDateFrom.Value.Date & " " & DateTimePickerTimeFrom.Value.ToLongTimeString
        ToDateTime = DateTimePickerDateTo.Value.Date & " " & DateTimePickerTimeTo.Value.ToLongTimeString
    End Sub

    Private Sub DateTimePickerTimeTo_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerTimeTo.ValueChanged
        FromDateTime = DateTimePickerDateFrom.Value.Date & " " & DateTimePickerTimeFrom.Value.ToLongTimeString
        ToDateTime = DateTimePickerDateTo.Value.Date & " " & DateTimePickerTimeTo.Value.ToLongTimeString
    End Sub

    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click

        ' The caption picks the procedure; for any other caption SqlText keeps whatever it already
        ' held.
        If Me.Text = "Search Form - Provided Loans" Then
            SqlText = "exec LoanItemDisplay ?,?,?"
        End If

        If Me.Text = "Search Form - Received Loans" Then
            SqlText = "exec LoanInItemDisplay ?,?,?"
        End If

        Try
            ' Clear rather than replace the table, so the grid bound to it sees the new rows
            ' refilled into the same DataTable.
            If Not ds.Tables("TABLE") Is Nothing Then ds.Tables("TABLE").Clear()
            cmdSelect = New OleDbCommand(SqlText, Conn)
            If Me.Text = "Search Form - Provided Loans" OrElse Me.Text = "Search Form - Received Loans" Then
                ' OleDb binds the ? placeholders by position, not by name, so these must stay in
                ' the procedure's order: from, to, supplier.
                cmdSelect.Parameters.AddWithValue("@FromDate", FromDateTime)
                cmdSelect.Parameters.AddWithValue("@ToDate", ToDateTime)
                cmdSelect.Parameters.AddWithValue("@Supplier", LabelSupplier.Text)
            End If
            da.SelectCommand = cmdSelect
            da.Fill(ds, "TABLE")

            If Me.Text = "Search Form - Provided Loans" Then
                ' A new checkbox column is created on every search but is added only when the grid
                ' has no columns. After the first search, SELECT, ADJUST_QTY and ADJUST_TYPE
                ' therefore stay at indexes 0, 1 and 2.
                Dim CheckBoxSearchItems As New DataGridViewCheckBoxColumn()
                CheckBoxSearchItems.HeaderText = "SELECT ITEMS"
                CheckBoxSearchItems.Name = "SELECT"

                TextBoxAdjust.HeaderText = "ADJUST QTY"
                TextBoxAdjust.Name = "ADJUST_QTY"

                comboAdjustmentType.HeaderText = "ADJUST TYPE"
                comboAdjustmentType.Name = "ADJUST_TYPE"

                ' Stops the two choices being added again, because the combo column field lives as
                ' long as the form.
                If comboAdjustmentType.Items.Count < 2 Then
                    comboAdjustmentType.Items.Add("Same product")
                    comboAdjustmentType.Items.Add("Other product")
                End If

                If DataGridViewSearchItems.Columns.Count < 1 Then
                    DataGridViewSearchItems.Columns.Add(CheckBoxSearchItems)
                    DataGridViewSearchItems.Columns.Add(TextBoxAdjust)
                    DataGridViewSearchItems.Columns.Add(comboAdjustmentType)
                End If
                ' Binding appends the table's columns after the three unbound ones, so the data
                ' starts at index 3. Columns 3 to 8 are locked so that the tick, quantity and type
                ' are what the user edits.
                DataGridViewSearchItems.DataSource = ds.Tables("TABLE")
                DataGridViewSearchItems.Columns(3).ReadOnly = True
                DataGridViewSearchItems.Columns(4).ReadOnly = True
                DataGridViewSearchItems.Columns(5).ReadOnly = True
                DataGridViewSearchItems.Columns(6).ReadOnly = True
                DataGridViewSearchItems.Columns(7).ReadOnly = True
                DataGridViewSearchItems.Columns(8).ReadOnly = True

            End If

            ' Same grid setup as the provided-loans branch, under the received-loans caption.
            If Me.Text = "Search Form - Received Loans" Then
                Dim CheckBoxSearchItems As New DataGridViewCheckBoxColumn()
                CheckBoxSearchItems.HeaderText = "SELECT ITEMS"
                CheckBoxSearchItems.Name = "SELECT"

                TextBoxAdjust.HeaderText = "ADJUST QTY"
                TextBoxAdjust.Name = "ADJUST_QTY"

                comboAdjustmentType.HeaderText = "ADJUST TYPE"
                comboAdjustmentType.Name = "ADJUST_TYPE"

                If comboAdjustmentType.Items.Count < 2 Then
                    comboAdjustmentType.Items.Add("Same product")
                    comboAdjustmentType.Items.Add("Other product")
                End If

                If DataGridViewSearchItems.Columns.Count < 1 Then
                    DataGridViewSearchItems.Columns.Add(CheckBoxSearchItems)
                    DataGridViewSearchItems.Columns.Add(TextBoxAdjust)
                    DataGridViewSearchItems.Columns.Add(comboAdjustmentType)
                End If
                DataGridViewSearchItems.DataSource = ds.Tables("TABLE")
                DataGridViewSearchItems.Columns(3).ReadOnly = True
                DataGridViewSearchItems.Columns(4).ReadOnly = True
                DataGridViewSearchItems.Columns(5).ReadOnly = True
                DataGridViewSearchItems.Columns(6).ReadOnly = True
                DataGridViewSearchItems.Columns(7).ReadOnly = True
                DataGridViewSearchItems.Columns(8).ReadOnly = True

            End If

        Catch ex As Exception
            ' Reset the cursor and report the error; the grid keeps whatever state it had reached.
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ButtonOkay_Click(sender As Object, e As EventArgs) Handles ButtonOkay.Click
        With DataGridViewSearchItems
            ' counter1 numbers the ticked rows from 1, and foundValues is rebuilt from empty on
            ' every press.
            Dim counter1 = 0
            foundValues = ""

            ' NotValidData returns False, so this exit is not taken.
            If NotValidData() = True Then Exit Sub

            If Me.Text = "Search Form - Provided Loans" Then
                For i As Integer = 0 To DataGridViewSearchItems.Rows.Count - 1
                    ' A checkbox cell that was never touched holds Nothing, which compares as
                    ' False, so only ticked rows pass.
                    If DataGridViewSearchItems.Rows(i).Cells(0).Value = True Then
                        counter1 = counter1 + 1
                        ' A missing quantity or type stops OK and leaves the form open.
                        ' foundValues then holds only the ticked rows before this one until OK is
                        ' pressed again.
                        If Not IsNumeric(.Item("ADJUST_QTY", i).Value) Then
                            MessageBox.Show("Please provide the adjusted quantity", "Norvale Systems")
                            Exit Sub
                        End If
                        If IsNothing(.Item("ADJUST_TYPE", i).Value) Then
                            MessageBox.Show("Please select the adjustment type", "Norvale Systems")
                            Exit Sub
                        End If

                        ' Each ticked row appends its number, a bar, five dash-separated cell
                        ' values (columns 8, 9 and 3, then the adjusted quantity and type at 1 and
                        ' 2) and a closing bar. Ticking rows 0 and 2 gives "1|...|2|...|".
                        foundValues = foundValues & counter1 & "|" & DataGridViewSearchItems.Rows(i).Cells(8).Value & "-" & DataGridViewSearchItems.Rows(i).Cells(9).Value & "-" & DataGridViewSearchItems.Rows(i).Cells(3).Value & "-" & DataGridViewSearchItems.Rows(i).Cells(1).Value & "-" & DataGridViewSearchItems.Rows(i).Cells(2).Value & "|"

                    End If
                Next

            End If
            ' Builds the same string as above, for received loans.
            If Me.Text = "Search Form - Received Loans" Then
                For i As Integer = 0 To DataGridViewSearchItems.Rows.Count - 1
                    If DataGridViewSearchItems.Rows(i).Cells(0).Value = True Then
                        counter1 = counter1 + 1
                        If Not IsNumeric(.Item("ADJUST_QTY", i).Value) Then
                            MessageBox.Show("Please provide the adjusted quantity", "Norvale Systems")
                            Exit Sub
                        End If
                        If IsNothing(.Item("ADJUST_TYPE", i).Value) Then
                            MessageBox.Show("Please select the adjustment type", "Norvale Systems")
                            Exit Sub
                        End If
                        foundValues = foundValues & counter1 & "|" & DataGridViewSearchItems.Rows(i).Cells(8).Value & "-" & DataGridViewSearchItems.Rows(i).Cells(9).Value & "-" & DataGridViewSearchItems.Rows(i).Cells(3).Value & "-" & DataGridViewSearchItems.Rows(i).Cells(1).Value & "-" & DataGridViewSearchItems.Rows(i).Cells(2).Value & "|"

                    End If
                Next

            End If
            ' Reached only after every ticked row has passed both checks.
            Me.Close()
        End With
    End Sub

    ''' <summary>
    ''' Always returns False, so it never blocks OK.
    ''' </summary>
    Private Function NotValidData() As Boolean
        Return False
    End Function
End Class
