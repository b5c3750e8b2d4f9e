Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class SCHNB_Samples
    Inherits System.Windows.Forms.Form

    ''' <summary>Saves the sample under its sample ID (replacing the one saved before).</summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The ID is trimmed before this check, so an ID of only spaces counts as empty. The
        ' trimmed text is also the key for the read, the delete and the insert.
        If TextBoxSampletId.Text.Trim = "" Then
            MessageBox.Show("Provide Sample ID", belnelor)
            TextBoxSampletId.Focus()
            Exit Sub
        End If
        If MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Try
            ' EntryOn is read before the delete removes the old row, so a re-saved sample keeps
            ' its first entry time. An empty result is passed as DBNull, and the insert's coalesce
            ' then stores the server's getdate() instead.
            Dim EntryOn As String = GetSingleData("SCHNB_Sample_Collection", "EntryOn", "select EntryOn from SCHNB_Sample_Collection where SampleID=?", TextBoxSampletId.Text.Trim)
            Conn.Open()
            ' Deleting and then inserting replaces the whole row, so every column takes the form's
            ' current values, including any left blank.
            cmd = New OleDbCommand("delete from SCHNB_Sample_Collection where SampleID=?", Conn)
            cmd.Parameters.AddWithValue("@SampleID", TextBoxSampletId.Text.Trim)
            cmdresults = cmd.ExecuteNonQuery()
            cmd = New OleDbCommand("insert into SCHNB_Sample_Collection (SampleID, ID, Name, Mother, Sex, BirthDate, Address, City, PoliceStation, Phone, Pregnancy, Weight_Born, SampleCollectionDate, SampleCollectionFrom, SampleCollectionFromType, SampleCollectionSource, SampleCollectionBy, SampleStatus, TSHResult, Result, EntryOn) values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,coalesce(?,getdate()))", Conn)
            ' OleDb binds these by position, so the order must follow the insert's column list: 21
            ' values for 21 placeholders. The district box fills City, and the TSH result comes
            ' from the first row of DataGridView2, where & "" turns an empty cell into "".
            For Each Value As Object In New Object() {TextBoxSampletId.Text.Trim, TextBoxID.Text, TextBoxName.Text, TextBoxMother.Text, ComboBoxSex.Text, DateTimePickerBirthDate.Value.Date,
                    TextBoxAddress.Text, ComboBoxDistrict.Text, ComboBoxPoliceStation.Text, TextBoxPhone.Text, ComboBoxPregnancy.Text, TextBoxWeight.Text,
                    DateTimePickerSampleCollectionDate.Value, TextBoxSampleCollectionFrom.Text, ComboBoxSampleCollectionFromType.Text, ComboBoxSampleCollectionSource.Text,
                    TextBoxSampleCollectionBy.Text, ComboBoxSampleStatus.Text, DataGridView2.Item("Result", 0).Value & "", ComboBoxResult.Text, If(EntryOn = "", CObj(DBNull.Value), EntryOn)}
                cmd.Parameters.AddWithValue("?", Value)
            Next
            cmdresults = cmd.ExecuteNonQuery()
            Conn.Close()
            MessageBox.Show("Saved", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Information)
            LoadDataP("SELECT [SampleId],[ID],[Name],[Phone],[City],[SampleCollectionFrom] FROM [SCHNB_Sample_Collection] Where SampleID=?", TextBoxSampletId.Text.Trim)
        Catch ex As Exception
            ' The failure can come before Open or after Close, so the connection is closed only if
            ' it is still open.
            If Conn.State = ConnectionState.Open Then Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>A saved sample's ID brings its record back on the form.</summary>
    Private Sub TextBoxSampletId_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSampletId.TextChanged
        ' The track number copies the ID as typed, without trimming.
        TextBoxTrackNumber.Text = TextBoxSampletId.Text
        cmd = New OleDbCommand("select * from SCHNB_Sample_Collection where SampleID=?", Conn)
        cmd.Parameters.AddWithValue("@SampleID", TextBoxSampletId.Text.Trim)
        da.SelectCommand = cmd
        ' Fill adds to an existing table, so clearing it first stops rows of a previous ID from
        ' remaining as row 0.
        If ds.Tables("SampleRecord") IsNot Nothing Then ds.Tables("SampleRecord").Clear()
        da.Fill(ds, "SampleRecord")
        ' An ID with no saved row leaves every field as it is, so typing a new ID keeps what was
        ' already entered.
        If ds.Tables("SampleRecord").Rows.Count = 0 Then Exit Sub
        With ds.Tables("SampleRecord").Rows(0)
            TextBoxID.Text = .Item("ID") & ""
            TextBoxName.Text = .Item("Name") & ""
            TextBoxMother.Text = .Item("Mother") & ""
            ComboBoxSex.Text = .Item("Sex") & ""
            ' A null date leaves the picker on its current value, because the picker cannot show a
            ' null.
            If Not IsDBNull(.Item("BirthDate")) Then DateTimePickerBirthDate.Value = CDate(.Item("BirthDate"))
            TextBoxAddress.Text = .Item("Address") & ""
            ComboBoxDistrict.Text = .Item("City") & ""
            ComboBoxPoliceStation.Text = .Item("PoliceStation") & ""
            TextBoxPhone.Text = .Item("Phone") & ""
            ComboBoxPregnancy.Text = .Item("Pregnancy") & ""
            TextBoxWeight.Text = .Item("Weight_Born") & ""
            If Not IsDBNull(.Item("SampleCollectionDate")) Then DateTimePickerSampleCollectionDate.Value = CDate(.Item("SampleCollectionDate"))
            TextBoxSampleCollectionFrom.Text = .Item("SampleCollectionFrom") & ""
            ComboBoxSampleCollectionFromType.Text = .Item("SampleCollectionFromType") & ""
            ComboBoxSampleCollectionSource.Text = .Item("SampleCollectionSource") & ""
            TextBoxSampleCollectionBy.Text = .Item("SampleCollectionBy") & ""
            ComboBoxSampleStatus.Text = .Item("SampleStatus") & ""
            ' This is the same cell btnSave_Click reads when it saves TSHResult.
            DataGridView2.Item("Result", 0).Value = .Item("TSHResult") & ""
            ComboBoxResult.Text = .Item("Result") & ""
        End With
    End Sub

    Private Sub ButtonPatientCollectionRecords_Click(sender As Object, e As EventArgs) Handles ButtonPatientCollectionRecords.Click
        PrintCollectionrecords()
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' Like with * on both sides matches the text anywhere in the cell, and uppercasing both
        ' sides ignores case. For example, "ab" becomes "*AB*", which matches "xAbc".
        Dim Searchstring As String = "*" & TextBoxSearchValue.Text.ToUpper & "*"
        Try
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                ' The grid's new-row placeholder is left out of the filter.
                If DataGridView1.Rows(i).IsNewRow Then Continue For
                ' The filter checks the column chosen by the last cell click, so changing the
                ' column does not re-filter the rows until the search text changes.
                DataGridView1.Rows(i).Visible = (DataGridView1(col, i).Value & "").ToUpper Like Searchstring
            Next
        Catch ex As ArgumentException
            ' An incomplete pattern, such as an unclosed "[", leaves the rows as they are until
            ' the text forms a valid pattern.
        End Try
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' An index of -1 means a header was clicked, and a header click leaves col unchanged.
        If e.RowIndex <> -1 AndAlso e.ColumnIndex <> -1 Then
            GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(e.ColumnIndex).HeaderText
            col = e.ColumnIndex
        End If
    End Sub

    ''' <summary>A double click on the list starts a new sample.</summary>
    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        ClearAllFields()
    End Sub

    Private Sub DataGridView1_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        ' Setting the sample ID raises TextBoxSampletId_TextChanged, which loads that record onto
        ' the form. A double click on the column header row gives -1, and this line skips it.
        If e.RowIndex < 0 Then Exit Sub
        TextBoxSampletId.Text = DataGridView1("SampleID", e.RowIndex).Value & ""
    End Sub
End Class
