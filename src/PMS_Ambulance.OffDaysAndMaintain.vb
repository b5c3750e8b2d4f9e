Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' The ambulance in TextBoxCode: its off days (PatientServiceOffDays, service type 'A') and who
''' maintains it from when (PatientAmbulanceMaintain); the list is searched and opened here.
''' </summary>
Partial Public Class PMS_Ambulance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reloads both grids for the trimmed code, so they follow whatever ambulance the code box
    ''' holds, with rows in date order from the ORDER BY.
    ''' </summary>
    Private Sub TextBoxCode_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCode.TextChanged
        ' Cleared first so the grid lists only this code's rows; a code with no saved rows leaves
        ' it empty.
        DataGridView2.Rows.Clear()
        For Each Row As DataRow In FillWith("AmbulanceOffDays", "select OffDayDate, OffDayReason from PatientServiceOffDays where ServiceType='A' and ServiceCode=? order by OffDayDate", TextBoxCode.Text.Trim).Rows
            DataGridView2.Rows.Add(Row("OffDayDate"), Row("OffDayReason"))
        Next
        DataGridView3.Rows.Clear()
        For Each Row As DataRow In FillWith("AmbulanceMaintain", "select MaintainFrom, MaintainBy, MaintainNote from PatientAmbulanceMaintain where AmbulanceCode=? order by MaintainFrom", TextBoxCode.Text.Trim).Rows
            DataGridView3.Rows.Add(Row("MaintainFrom"), Row("MaintainBy"), Row("MaintainNote"))
        Next
    End Sub

    Private Function AmbulanceSaved() As Boolean
        ' OrElse skips the lookup for a blank code; as in the save, a True from NoRecordExists
        ' means the ambulance row is not there yet, so nothing can be added for it.
        If TextBoxCode.Text.Trim = "" OrElse NoRecordExists("PatientAmbulance", "AmbulanceCode", TextBoxCode.Text.Trim, "", "") Then
            MessageBox.Show("Save the ambulance first", belnelor)
            Return False
        End If
        Return True
    End Function

    ''' <summary>Adds the off day, or changes its reason when the date is set already.</summary>
    Private Sub ButtonAddHolyday_Click(sender As Object, e As EventArgs) Handles ButtonAddHolyday.Click
        If Not AmbulanceSaved() Then Exit Sub
        Try
            ' One open connection serves both statements, and Finally closes it whether they
            ' succeed or not.
            Conn.Open()
            ' Delete then insert keeps one row per ambulance and date; .Date drops the picker's
            ' time, so a pick at 14:30 is stored as midnight and matches the same day again later.
            ExecuteWith("delete from PatientServiceOffDays where ServiceType='A' and ServiceCode=? and OffDayDate=?", TextBoxCode.Text.Trim, DateTimePickerOffDayDate.Value.Date)
            ExecuteWith("insert into PatientServiceOffDays (OffDayReason, ServiceCode, OffDayDate, ServiceType) values (?,?,?,'A')", TextBoxOffDayReason.Text, TextBoxCode.Text.Trim, DateTimePickerOffDayDate.Value.Date)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        Finally
            Conn.Close()
        End Try
        ' The grids are reloaded even after a failure, so they show what the table now holds.
        TextBoxCode_TextChanged(TextBoxCode, EventArgs.Empty)
    End Sub

    ''' <summary>The driver chosen takes over the ambulance from the date given.</summary>
    Private Sub ButtonAddMaintainBy_Click(sender As Object, e As EventArgs) Handles ButtonAddMaintainBy.Click
        If Not AmbulanceSaved() Then Exit Sub
        If ComboBoxAmbulanceMaintainBy.Text.Trim = "" Then
            MessageBox.Show("Select who maintains the ambulance", belnelor)
            Exit Sub
        End If
        Try
            Conn.Open()
            ' Same replace pattern keyed on the start date: a second entry for one date replaces
            ' the driver, while different dates build up a history sorted by MaintainFrom.
            ExecuteWith("delete from PatientAmbulanceMaintain where AmbulanceCode=? and MaintainFrom=?", TextBoxCode.Text.Trim, DateTimePickerAmbulanceMaintainFrom.Value.Date)
            ExecuteWith("insert into PatientAmbulanceMaintain (AmbulanceCode, MaintainFrom, MaintainBy, MaintainNote, EntryBy) values (?,?,?,?,?)", TextBoxCode.Text.Trim, DateTimePickerAmbulanceMaintainFrom.Value.Date, ComboBoxAmbulanceMaintainBy.Text, TextBoxAmbulanceMaintainNote.Text, UserName)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        Finally
            Conn.Close()
        End Try
        TextBoxCode_TextChanged(TextBoxCode, EventArgs.Empty)
    End Sub

    Private Sub DataGridView2_UserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs) Handles DataGridView2.UserDeletingRow
        If MessageBox.Show("Do you want to delete the off day?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            e.Cancel = True
            Exit Sub
        End If
        Try
            Conn.Open()
            ' The delete is keyed on the row's date cell, cut to its day as it was stored.
            ExecuteWith("delete from PatientServiceOffDays where ServiceType='A' and ServiceCode=? and OffDayDate=?", TextBoxCode.Text.Trim, CDate(e.Row.Cells("OffDayDate").Value).Date)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            ' A failed delete cancels the removal so the grid keeps matching the table.
            e.Cancel = True
        Finally
            Conn.Close()
        End Try
    End Sub

    ''' <summary>A click opens the row's ambulance and makes its column the search column.</summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' A header cell click has RowIndex -1 and is ignored; a row header click has ColumnIndex
        ' -1 and opens the row without changing the search column.
        If e.RowIndex < 0 Then Exit Sub
        If e.ColumnIndex >= 0 Then
            col = e.ColumnIndex
            GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(e.ColumnIndex).HeaderText
        End If
        LoadDataFromGrid()
    End Sub

    ''' <summary>Opened to pick an ambulance, a double click hands its code back; otherwise it opens it.</summary>
    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' Checker and localTextBox are set through passTextbox; & "" turns a null code into an
        ' empty string before it is handed back.
        If Checker = 1 AndAlso localTextBox IsNot Nothing Then
            localTextBox.Text = DataGridView1.CurrentRow.Cells("AmbulanceCode").Value & ""
            Me.Close()
            Exit Sub
        End If
        LoadDataFromGrid()
    End Sub

    Private Sub DataGridView1_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        DataGridView1_DoubleClick(sender, EventArgs.Empty)
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' Stars on both sides make a substring test and upper-casing makes it case-insensitive:
        ' "amb" becomes "*AMB*" and matches "CITY AMBULANCE"; Like characters such as ? or # typed
        ' in the box still act as wildcards.
        Dim t As String = "*" + TextBoxSearchValue.Text.ToUpper + "*"
        Try
            For Each Row As DataGridViewRow In DataGridView1.Rows
                ' The uncommitted new row is skipped because it cannot be hidden.
                If Not Row.IsNewRow Then Row.Visible = (Row.Cells(col).Value & "").ToString.ToUpper Like t
            Next
        Catch ex As ArgumentException
            ' An unclosed "[" is not yet a valid pattern; the rows stay as they are.
        End Try
    End Sub

    ''' <summary>Enter opens the first ambulance the search leaves listed.</summary>
    Private Sub TextBoxSearchValue_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxSearchValue.KeyPress
        If e.KeyChar <> Chr(13) Then Exit Sub
        ' Takes the first row still shown, in grid order.
        Dim First As DataGridViewRow = DataGridView1.Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(r) r.Visible And Not r.IsNewRow)
        If First Is Nothing Then Exit Sub
        ' Making it current is what lets LoadDataFromGrid read it; the cell in the search column
        ' is chosen so that column stays selected.
        DataGridView1.CurrentCell = First.Cells(col)
        LoadDataFromGrid()
        ' Marks Enter as handled so the text box does not process it further.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' The save button turns red while it has focus or the mouse hovers and black when either ends,
    ''' so the mouse leaving turns it black even while it still has focus.
    ''' </summary>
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
End Class
