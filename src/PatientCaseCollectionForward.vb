' Lists patient cases that were transferred within a date range, lets the user edit their receive
' and forwarding fields in a grid, and writes one row back per Save click. Load fills the two
' department lists that back overlay combo boxes. When a ReceiveFrom, ForwardingTo or
' ReceiveStatus cell starts editing, the matching combo is laid over it and its row is remembered.
' The combo's LostFocus copies its text back into that remembered row. The search box filters rows
' on the column last clicked, and Load Record hands a receive-date query to a separate report
' search form.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio

Public Class PatientCaseCollectionForward
    ''' <summary>
    ''' Index of the grid column the search box matches against; CellClick sets it, and until then
    ''' the first column is searched.
    ''' </summary>
    Dim col As Integer = 0
    Dim trackDate As Date = Now.Date

    Private Function NotValidData() As Boolean
        NotValidData = False
        Return NotValidData
    End Function


    ''' <summary>
    ''' Fills the department lists once per form load; the grid stays empty until Show is pressed.
    ''' </summary>
    Private Sub PatientCaseCollectionForward_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ds.Tables.Clear()
        ' The UNION adds a row with an empty name so the combo offers a blank choice, and it also
        ' drops duplicate department names.
        SqlText = "Select '' Name Union Select [Name] from Department Where Active=1"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("ReceiveFrom") IsNot Nothing Then ds.Tables("ReceiveFrom").Clear()
        da.Fill(ds, "ReceiveFrom")
        PopulateComboV2(ComboBoxReceiveFrom, ds.Tables("ReceiveFrom"), "Name", Nothing)

        ' The same list is loaded again under its own table name so each combo gets a separate
        ' table.
        SqlText = "Select '' Name Union Select [Name] from Department Where Active=1"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("ForwardingTo") IsNot Nothing Then ds.Tables("ForwardingTo").Clear()
        da.Fill(ds, "ForwardingTo")
        PopulateComboV2(ComboBoxForwardingTo, ds.Tables("ForwardingTo"), "Name", Nothing)
    End Sub

    ''' <summary>
    ''' Places a combo box over the cell being edited so the user picks from a list instead of
    ''' typing into the cell.
    ''' </summary>
    Private Sub DataGridView1_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        ComboBoxReceiveFrom.Visible = False
        Try
            If DataGridView1.CurrentCellAddress.X = DataGridView1.Columns("ReceiveFrom").Index Then
                ComboBoxReceiveFrom.Width = DataGridView1.Columns("ReceiveFrom").Width
                ' Starts the combo with the cell's current text so leaving it unchanged writes the
                ' same value back.
                ComboBoxReceiveFrom.Text = e.Control.Text
                ComboBoxReceiveFrom.Parent = DataGridView1.Parent
                ' The combo's parent was just set to the grid's parent, so the grid's location
                ' plus the cell's grid-relative rectangle gives the cell's spot in that parent; a
                ' grid at (10,50) with the cell at (120,22) puts the combo at (130,72).
                ComboBoxReceiveFrom.Location = DataGridView1.Location + (DataGridView1.GetCellDisplayRectangle(DataGridView1.Columns("ReceiveFrom").Index, DataGridView1.CurrentCell.RowIndex, False).Location)

                ComboBoxReceiveFrom.Visible = True
                ' LostFocus writes to this stored row, not the current row, because the current
                ' row may have changed by the time focus leaves the combo.
                DatagridReceiveFromRow = DataGridView1.CurrentRow.Index
                ComboBoxReceiveFrom.BringToFront()
                ComboBoxReceiveFrom.Focus()
            ElseIf DataGridView1.CurrentCellAddress.X = DataGridView1.Columns("ForwardingTo").Index Then
                ComboBoxForwardingTo.Width = DataGridView1.Columns("ForwardingTo").Width
                ComboBoxForwardingTo.Text = e.Control.Text
                ComboBoxForwardingTo.Parent = DataGridView1.Parent
                ComboBoxForwardingTo.Location = DataGridView1.Location + (DataGridView1.GetCellDisplayRectangle(DataGridView1.Columns("ForwardingTo").Index, DataGridView1.CurrentCell.RowIndex, False).Location)

                ComboBoxForwardingTo.Visible = True
                DatagridForwardingToRow = DataGridView1.CurrentRow.Index
                ComboBoxForwardingTo.BringToFront()
                ComboBoxForwardingTo.Focus()
            ElseIf DataGridView1.CurrentCellAddress.X = DataGridView1.Columns("ReceiveStatus").Index Then
                ComboBoxReceiveStatus.Width = DataGridView1.Columns("ReceiveStatus").Width
                ComboBoxReceiveStatus.Text = e.Control.Text
                ComboBoxReceiveStatus.Parent = DataGridView1.Parent
                ComboBoxReceiveStatus.Location = DataGridView1.Location + (DataGridView1.GetCellDisplayRectangle(DataGridView1.Columns("ReceiveStatus").Index, DataGridView1.CurrentCell.RowIndex, False).Location)

                ComboBoxReceiveStatus.Visible = True
                DatagridReceiveStatusRow = DataGridView1.CurrentRow.Index
                ComboBoxReceiveStatus.BringToFront()
                ComboBoxReceiveStatus.Focus()
            End If
        Catch ex As Exception
            ' A column name missing from the grid ends up here and is shown in a message box
            ' instead of stopping the form.
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
    Dim DatagridReceiveFromRow As Integer = 0
    ''' <summary>
    ''' Saves the picked text into the row recorded when editing began and hides the combo; nothing
    ''' reaches the database until Save is clicked.
    ''' </summary>
    Private Sub ComboBoxReceiveFrom_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxReceiveFrom.LostFocus
        DataGridView1.Item("ReceiveFrom", DatagridReceiveFromRow).Value = ComboBoxReceiveFrom.Text
        ComboBoxReceiveFrom.Visible = False
    End Sub

    Dim DatagridForwardingToRow As Integer = 0
    Private Sub ComboBoxForwardingTo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxForwardingTo.LostFocus
        DataGridView1.Item("ForwardingTo", DatagridForwardingToRow).Value = ComboBoxForwardingTo.Text
        ComboBoxForwardingTo.Visible = False
    End Sub
    Dim DatagridReceiveStatusRow As Integer = 0
    ''' <summary>
    ''' The same write-back as the other combos, for the status column.
    ''' </summary>
    Private Sub ComboBoxReceiveStatus_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxReceiveStatus.LostFocus
        DataGridView1.Item("ReceiveStatus", DatagridReceiveStatusRow).Value = ComboBoxReceiveStatus.Text
        ComboBoxReceiveStatus.Visible = False
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from cases flagged as transferred whose TransferDate falls between the
    ''' From date at midnight and the To date at 23:59:59. For example, From 1 March and To 3 March
    ''' includes a transfer on 3 March at 18:00. The coalesce calls turn nulls into display
    ''' defaults: status becomes 'Pending', dates become the server's current time and text becomes
    ''' empty.
    ''' </summary>
    Private Sub ShowPatientProgressRecords()
        SqlText = "SELECT [CaseNo],[CaseDate],[CourtDetails],[Remarks],[EntryBy],[EntryOn],coalesce([IsTransfered],0) as [IsTransfered],coalesce([TransferDate],getdate()) as [TransferDate],coalesce([TransferTo],'') as [TransferTo],coalesce([TransferNote],'') as [TransferNote],coalesce([TransferBy],'') as [TransferBy],coalesce([TransferByName],'') as [TransferByName],coalesce([TransferByDesignation],'') as [TransferByDesignation],coalesce([TransferByDepartment],'') as [TransferByDepartment],coalesce([ReceiveStatus],'Pending') as [ReceiveStatus],coalesce([ReceiveDate],getdate()) as [ReceiveDate],coalesce([ReceiveFrom],'') as [ReceiveFrom],coalesce([ReceiveBy],'') as [ReceiveBy],coalesce([ForwardingTo],'') as [ForwardingTo],coalesce([ForwardingDate],getdate()) as [ForwardingDate],coalesce([SendToDocket],'') as [SendToDocket],coalesce([DocketDate],getdate()) as [DocketDate],coalesce([DocketNo],'') as [DocketNo],coalesce([ForwardingRemarks],'') as [ForwardingRemarks] FROM [PatientCaseRecords] r where [IsTransfered]=1 and [TransferDate]>='" & DTPFrom.Value.Date & "' and [TransferDate]<='" & CDate(DTPTo.Value.Date & " 23:59:59") & "'"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' Emptying the table first keeps Fill from adding this search's rows to those left from
        ' the previous search.
        If ds.Tables("PatientManagementCharges") IsNot Nothing Then ds.Tables("PatientManagementCharges").Clear()
        da.Fill(ds, "PatientManagementCharges")
        ' When nothing matches, the grid is left empty.
        DataGridView1.Rows.Clear()
        If ds.Tables("PatientManagementCharges").Rows.Count > 0 Then
            With ds.Tables("PatientManagementCharges")
                ' Each pass adds exactly one grid row after the clear above, so this counter stays
                ' equal to the loop index.
                Dim m As Integer = 0
                For i As Integer = 0 To .Rows.Count - 1
                    DataGridView1.Rows.Add()
                    ' Sets the text shown in the Save cell; CellContentClick reacts to clicks in
                    ' this column.
                    DataGridView1.Item("Save", m).Value = "Save"

                    DataGridView1.Item("CaseDate", m).Value = .Rows(i).Item("CaseDate")
                    DataGridView1.Item("CaseNo", m).Value = .Rows(i).Item("CaseNo")

                    ' Runs one extra query per case: it collects the distinct names of the case's
                    ' patients into one string joined by ", ". STUFF removes the first character,
                    ' the leading comma, and coalesce returns an empty string when the case has no
                    ' patients. Quotes in CaseNo are doubled so the value stays inside the SQL
                    ' literal.
                    DataGridView1.Item("Patients", m).Value = GetSingleData("PatientCaseRecordsPatients", "Patients", "SELECT coalesce(STUFF((SELECT Distinct ', ' + PatientName FROM (SELECT [PatientID],coalesce((Select PatientName from Patient p where p.PatientID=c.PatientID),'') as PatientName FROM [PatientCaseRecordsPatients] c Where [CaseNo]='" & .Rows(i).Item("CaseNo").ToString.Replace("'", "''") & "') as P FOR XML PATH('')),1,1,''),'') Patients")
                    DataGridView1.Item("ReceiveStatus", m).Value = .Rows(i).Item("ReceiveStatus")
                    DataGridView1.Item("ReceiveDate", m).Value = .Rows(i).Item("ReceiveDate")
                    DataGridView1.Item("ReceiveFrom", m).Value = .Rows(i).Item("ReceiveFrom")
                    DataGridView1.Item("ReceiveBy", m).Value = .Rows(i).Item("ReceiveBy")
                    DataGridView1.Item("ForwardingTo", m).Value = .Rows(i).Item("ForwardingTo")
                    DataGridView1.Item("ForwardingDate", m).Value = .Rows(i).Item("ForwardingDate")
                    DataGridView1.Item("SendToDocket", m).Value = .Rows(i).Item("SendToDocket")
                    DataGridView1.Item("DocketDate", m).Value = .Rows(i).Item("DocketDate")
                    DataGridView1.Item("DocketNo", m).Value = .Rows(i).Item("DocketNo")
                    DataGridView1.Item("ForwardingRemarks", m).Value = .Rows(i).Item("ForwardingRemarks")
                    m = m + 1
                Next
            End With
        End If
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSearchValue.TextChanged
        ' Uppercasing both the pattern and the cell text makes the match case-insensitive; typing
        ' "ab" gives "*AB*", which matches "CAB12". An empty box gives "**", which shows every
        ' row. Characters such as ? # [ in the text act as Like wildcards.
        Dim SearchRow As String = "*" & TextBoxSearchValue.Text.ToUpper & "*"
        Try
            For m As Integer = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(m).Visible = IIf(DataGridView1.Item(col, m).Value.ToString.ToUpper Like SearchRow, True, False)
            Next
        Catch ex As ArgumentException
            ' An incomplete pattern, such as an unclosed "[", leaves the rows as they are until
            ' the text forms a valid pattern.
        End Try
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Header clicks come with row -1 and are ignored, so only clicking a data cell changes the
        ' search column.
        If e.RowIndex = -1 Then Exit Sub
        If e.ColumnIndex <> -1 Then
            Me.GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(e.ColumnIndex).HeaderText
            col = e.ColumnIndex
        End If
    End Sub


    Private Sub ButtonShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShow.Click
        ShowPatientProgressRecords()
    End Sub

    Private Sub ButtonClearForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClearForm.Click
        ClearForm()
    End Sub
    ''' <summary>
    ''' Only the grid rows are cleared; the date pickers and the search text keep their values.
    ''' </summary>
    Private Sub ClearForm()
        DataGridView1.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Opens the general search form with every case received in the chosen date range. The patient
    ''' names come from a subquery tied to r.CaseNo, so one statement covers all rows instead of one
    ''' query per row.
    ''' </summary>
    Private Sub ButtonLoadRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLoadRecord.Click
        Try


            Dim FormGeneralSearchWithOrder1 As New FormGeneralSearchWithOrder
            Dim DtFilterFrom As Date = DTPFrom.Value.Date
            ' Joining the date with " 23:59:59" and converting back to a Date makes the range
            ' include the whole To day.
            Dim DtFilterTo As Date = DTPTo.Value.Date & " 23:59:59"
            SqlText = "SELECT [CaseNo],[CaseDate],(SELECT coalesce(STUFF((SELECT Distinct ', ' + PatientName FROM (SELECT [PatientID],coalesce((Select PatientName from Patient p where p.PatientID=c.PatientID),'') as PatientName FROM [PatientCaseRecordsPatients] c Where c.[CaseNo]=r.CaseNo) as P FOR XML PATH('')),1,1,''),'')) as Patients,coalesce([ReceiveStatus],'Pending') as [ReceiveStatus],coalesce([ReceiveDate],getdate()) as [ReceiveDate],coalesce([ReceiveFrom],'') as [ReceiveFrom],coalesce([ReceiveBy],'') as [ReceiveBy],coalesce([ForwardingTo],'') as [ForwardingTo],coalesce([ForwardingDate],getdate()) as [ForwardingDate],coalesce([SendToDocket],'') as [SendToDocket],coalesce([DocketDate],getdate()) as [DocketDate],coalesce([DocketNo],'') as [DocketNo],coalesce([ForwardingRemarks],'') as [ForwardingRemarks] FROM [PatientCaseRecords] r where [ReceiveDate]>='" & DtFilterFrom & "' and [ReceiveDate]<='" & DtFilterTo & "'"
            FormGeneralSearchWithOrder1.Text = "Patient Case Receive Forward Record"
            FormGeneralSearchWithOrder1.RecordName = "PatientCaseReceiveForwardRecord"
            FormGeneralSearchWithOrder1.ShowDateInReport = True
            FormGeneralSearchWithOrder1.DTPFrom.Value = DtFilterFrom
            FormGeneralSearchWithOrder1.DTPTo.Value = DtFilterTo
            FormGeneralSearchWithOrder1.ComboBoxNoofColumns.Text = 7
            FormGeneralSearchWithOrder1.PassQuery(SqlText)

        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' Marks every row by setting SelectedRecord to 1. It first checks that a column with that name
    ''' exists, so a grid without that column is left as it is instead of raising an error.
    ''' </summary>
    Private Sub LabelSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If DataGridView1.Rows.Count = 0 Then Exit Sub
        Dim CellExit As Boolean = False
        For m As Integer = 0 To DataGridView1.Columns.Count - 1
            If DataGridView1.Columns(m).Name = "SelectedRecord" Then
                CellExit = True
                Exit For
            End If
        Next
        If CellExit = True Then
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Item("SelectedRecord", i).Value = 1
            Next
        End If
    End Sub
    ''' <summary>
    ''' The counterpart of LabelSelectAll_Click, setting SelectedRecord to 0 on every row under the
    ''' same column check.
    ''' </summary>
    Private Sub LabelUnselectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If DataGridView1.Rows.Count = 0 Then Exit Sub
        Dim CellExit As Boolean = False
        For m As Integer = 0 To DataGridView1.Columns.Count - 1
            If DataGridView1.Columns(m).Name = "SelectedRecord" Then
                CellExit = True
                Exit For
            End If
        Next
        If CellExit = True Then
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Item("SelectedRecord", i).Value = 0
            Next
        End If
    End Sub

    ''' <summary>
    ''' Writes one grid row back to PatientCaseRecords when its Save cell is clicked, after a Yes/No
    ''' confirmation.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        If e.RowIndex = -1 Then Exit Sub
        If e.ColumnIndex = DataGridView1.Columns("Save").Index Then
            If MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
            Try
                ' OleDb binds the ? markers by position, not by name, so the AddWithValue calls
                ' below must stay in this exact order. ReceiveDate and ForwardingDate are set to
                ' the server's current time here rather than taken from the grid.
                SqlText = "Update [PatientCaseRecords] set [ReceiveStatus]=?, ReceiveDate=getdate(), ReceiveFrom=?, ReceiveBy=?, [ForwardingTo]=?, ForwardingDate=getdate(), SendToDocket=?, DocketDate=?,DocketNo=?,ForwardingRemarks=? Where CaseNo=?"
                cmd = New OleDbCommand(SqlText, Conn)
                ' Unlike the other values, status has no empty-string fallback; an empty cell
                ' raises an error that the Catch below shows.
                cmd.Parameters.AddWithValue("@ReceiveStatus", DataGridView1.Item("ReceiveStatus", e.RowIndex).Value.trim)
                ' If(value, "") sends an empty string for a cell whose value is Nothing.
                cmd.Parameters.AddWithValue("@ReceiveFrom", If(DataGridView1.Item("ReceiveFrom", e.RowIndex).Value, ""))
                ' The value held in Username is stored as ReceiveBy for every row saved.
                cmd.Parameters.AddWithValue("@ReceiveBy", If(Username, ""))
                cmd.Parameters.AddWithValue("@ForwardingTo", If(DataGridView1.Item("ForwardingTo", e.RowIndex).Value, ""))
                cmd.Parameters.AddWithValue("@SendToDocket", If(DataGridView1.Item("SendToDocket", e.RowIndex).Value, ""))
                cmd.Parameters.AddWithValue("@DocketDate", If(DataGridView1.Item("DocketDate", e.RowIndex).Value, ""))
                cmd.Parameters.AddWithValue("@DocketNo", If(DataGridView1.Item("DocketNo", e.RowIndex).Value, ""))
                cmd.Parameters.AddWithValue("@ForwardingRemarks", If(DataGridView1.Item("ForwardingRemarks", e.RowIndex).Value, ""))
                cmd.Parameters.AddWithValue("@CaseNo", If(DataGridView1.Item("CaseNo", e.RowIndex).Value, ""))
                ' The UPDATE runs when Fill executes the select command; it returns no rows, so
                ' the named table only receives an empty result.
                da.SelectCommand = cmd
                If ds.Tables("UpdateCaseRecordReceive") IsNot Nothing Then ds.Tables("UpdateCaseRecordReceive").Clear()
                da.Fill(ds, "UpdateCaseRecordReceive")
                MessageBox.Show("Record Received", belnelor)
            Catch exc As Exception
                MessageBox.Show(exc.Message, belnelor)
            End Try
        End If
    End Sub

End Class
