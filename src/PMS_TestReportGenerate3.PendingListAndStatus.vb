' Drives the pending-work side of the report-generation form: a pending-track grid, buttons that
' open lists of not approved, non-generated, rejected, transferred and pending reports, saving a
' not-generated reason on a track's items, and an editable pick list of such reasons. Each list
' button checks that a department is chosen, clears the track number and gSearchValue, then hands
' a stored-procedure call built from the date range and department to a new FormGeneralSearch. The
' matching GotFocus handler later copies the text before the first '#' of gSearchValue into the
' track number. All queries reuse SqlText, cmd, Conn and da, filling named tables in ds or
' dsTestReportGenerate. formStatus must be 1 before the department combo or the refresh button
' reloads the pending grid.
Imports System.Drawing.Imaging
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports HL7Messaging.NHapi.Base.Model


Partial Public Class PMS_TestReportGenerate3
    Inherits System.Windows.Forms.Form


    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' Only clicks in the EditTest column act. The test setup dialog opens modally with the
        ' report-name combo and the clicked row's TestCode, so it can work on that test within the
        ' chosen report.
        If e.ColumnIndex = DataGridView1.Columns("EditTest").Index Then
            Dim fTestSetup As New PMS_TestSetup()
            fTestSetup.Checker = 2
            fTestSetup.cbo = ComboBoxReportName
            fTestSetup.pTestCode = DataGridView1.Item("TestCode", e.RowIndex).Value
            fTestSetup.ShowDialog()
        End If
    End Sub

    Private Sub ComboBoxReportFormat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxReportFormat.SelectedIndexChanged
        ' The report is reloaded from the format's display text, not its index, each time the
        ' selection changes.
        LoadReport(ComboBoxReportFormat.Text)
    End Sub


    Private Sub DataGridViewTrackImages_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewTrackImages.CellContentClick
        ' The image is looked up by the current track number plus the clicked row's ImageName,
        ' with "LIS_IMAGE" as the fixed third argument.
        GetTrackReportImage(TextBoxTrackNumber.Text, DataGridViewTrackImages.Item("ImageName", e.RowIndex).Value, "LIS_IMAGE")
    End Sub

    Private Sub LabelSelectAll_Click(sender As Object, e As EventArgs) Handles LabelSelectAll.Click
        ' Sets the ShowTest check on every row. LabelUnselectAll below clears the same column.
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Item("ShowTest", i).Value = True
        Next
    End Sub

    Private Sub LabelUnselectAll_Click(sender As Object, e As EventArgs) Handles LabelUnselectAll.Click
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Item("ShowTest", i).Value = False
        Next
    End Sub

    Private Sub ButtonNotApproved_Click(sender As Object, e As EventArgs) Handles ButtonNotApproved.Click
        ' The department is required because it is a parameter of the query and part of the search
        ' window's title.
        If ComboBoxDepartment.Text = "" Then
            MessageBox.Show("Select Department.", belnelor)
            ComboBoxDepartment.Focus()
            Exit Sub
        End If

        ' The track number and gSearchValue are both emptied first, so the GotFocus handler only
        ' sees a value set after this click.
        TextBoxTrackNumber.Text = ""
        Dim fGeneralSearch As New FormGeneralSearch()
        gSearchValue = ""
        ' Dates are joined as DateTime text, so their format follows the machine's culture. Only
        ' the department is user text, and its quotes are doubled. Every other argument is a fixed
        ' literal.
        SqlText = "Exec PMS_spRecords @RecordName='PMS_NotApprovedReports', @DateFrom='" & DateTimePickerDateFrom.Value.Date & "', @DateTo='" & DateTimePickerDateTo.Value.Date & "', @Administrator=1, @EntryBy='Asd', @TrackNo='', @ID='1618', @ReceiptNumber='',@DepartmentName='" & ComboBoxDepartment.Text.Replace("'", "''") & "'"
        fGeneralSearch.Text = "Not_Approved_List_" + ComboBoxDepartment.Text
        ' The search window gets its title, a column count of 7 and the query text, in that order,
        ' before PassQuery runs it.
        fGeneralSearch.ComboBoxNoofColumns.Text = 7
        fGeneralSearch.PassQuery(SqlText)
    End Sub

    Private Sub ButtonNotApproved_GotFocus(sender As Object, e As EventArgs) Handles ButtonNotApproved.GotFocus
        ' Appending '#' turns a Nothing value into "#", so Split always has an element 0. For
        ' example, "ABC" becomes "ABC#", giving "ABC", while an empty value gives "" and leaves
        ' focus where it is.
        gSearchValue = gSearchValue & "#"
        TextBoxTrackNumber.Text = gSearchValue.Split("#")(0)
        ' gSearchValue is cleared so a later focus event cannot reuse the same pick.
        gSearchValue = ""
        If TextBoxTrackNumber.Text <> "" Then TextBoxTrackNumber.Focus()
    End Sub

    Private Sub ButtonPendingReports_Click(sender As Object, e As EventArgs) Handles ButtonPendingReports.Click
        If ComboBoxDepartment.Text = "" Then
            MessageBox.Show("Select Department.", belnelor)
            ComboBoxDepartment.Focus()
            Exit Sub
        End If
        TextBoxTrackNumber.Text = ""
        Dim fGeneralSearch As New FormGeneralSearch()
        gSearchValue = ""
        ' This uses the same procedure as getReportPendingList, but with
        ' @Report='NonGeneratedReportDepartmentWise', so it returns non-generated reports instead
        ' of pending tracks.
        SqlText = "exec [spPatientNonGeneratedReports] @DateFrom='" & DateTimePickerDateFrom.Value.Date & "',@DateTo='" & DateTimePickerDateTo.Value.Date & "',@Department='" & ComboBoxDepartment.Text.Replace("'", "''") & "',@Report='NonGeneratedReportDepartmentWise'"

        fGeneralSearch.Text = "Non_Generated_List_" & ComboBoxDepartment.Text
        fGeneralSearch.ComboBoxNoofColumns.Text = 7
        fGeneralSearch.PassQuery(SqlText)

    End Sub
    Private Sub ButtonPendingReports_GotFocus(sender As Object, e As EventArgs) Handles ButtonPendingReports.GotFocus
        gSearchValue = gSearchValue & "#"
        TextBoxTrackNumber.Text = gSearchValue.Split("#")(0)
        gSearchValue = ""
        If TextBoxTrackNumber.Text <> "" Then TextBoxTrackNumber.Focus()
    End Sub


    Private Sub ButtonNonPrepareReason_Click(sender As Object, e As EventArgs) Handles ButtonNonPrepareReason.Click
        Try
            ' Without rows there is no proper track, so stop before building the update.
            If DataGridView1.Rows.Count = 0 Then
                MessageBox.Show("Select Proper Track Number.", belnelor)
                Exit Sub
            End If
            ' The reason comes from the combo's text, so typed text that is not in the list is
            ' accepted too.
            If ComboBoxNotGenerateReason.Text = "" Then
                MessageBox.Show("Write Reason", belnelor)
                ComboBoxNotGenerateReason.Focus()
                Exit Sub
            End If
            ' The service code comes from LabelServiceCode, not from the grid's current row. Only
            ' items of this track with JobType 'T' and a matching Description get the reason.
            ' Quotes in each value are doubled so they stay inside the SQL string literals.
            SqlText = "update RegistrationItems set NonPreparationExplanation = '" & ComboBoxNotGenerateReason.Text.Replace("'", "''") & "' where TrackNumber='" + TextBoxTrackNumber.Text.Replace("'", "''") + "' and JobType='T' and Description='" & LabelServiceCode.Text.Replace("'", "''") & "';"
            ' The UPDATE is run through the adapter's Fill. The named table is cleared first so
            ' any earlier contents do not remain.
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If dsTestReportGenerate.Tables("NonPreparationExplanation") IsNot Nothing Then dsTestReportGenerate.Tables("NonPreparationExplanation").Clear()
            da.Fill(dsTestReportGenerate, "NonPreparationExplanation")


            MessageBox.Show("Not Generate Reason Saved.", belnelor)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub LabelServiceCode_TextChanged(sender As Object, e As EventArgs) Handles LabelServiceCode.TextChanged
        ' The button is enabled only while a service code is shown. That code is set by clicking a
        ' row header in DataGridView1, so the reason cannot be saved until a row is chosen.
        ButtonNonPrepareReason.Enabled = IIf(LabelServiceCode.Text = "", False, True)
    End Sub

    Private Sub DataGridView1_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick
        LabelServiceCode.Text = DataGridView1.Item("ServiceCode", e.RowIndex).Value
    End Sub


    Private Sub ButtonAddStatusNote_Click(sender As Object, e As EventArgs) Handles ButtonAddNotGenerateReason.Click
        ' Both buttons ignore an empty combo. Otherwise they pass the combo and the fixed list
        ' name "DiagnosticReportNotGenerateReason" to the shared save and delete routines.
        If ComboBoxNotGenerateReason.Text <> "" Then SaveRecord(ComboBoxNotGenerateReason, "DiagnosticReportNotGenerateReason")
    End Sub
    Private Sub ButtonRemoveNotGenerateReason_Click(sender As Object, e As EventArgs) Handles ButtonRemoveNotGenerateReason.Click
        If ComboBoxNotGenerateReason.Text <> "" Then DeleteRecord(ComboBoxNotGenerateReason, "DiagnosticReportNotGenerateReason")
    End Sub

    Private Sub SaveRecord(ByRef cbo As ComboBox, ItemName As String)
        Try
            ' The duplicate check matches ItemName and the exact ItemValue as Unicode text. An
            ' empty result from GetSingleData is read as "not present".
            SqlText = "SELECT [ItemValue] FROM [AlnoLiaItemValues] Where [ItemName]='" & ItemName & "' and ItemValue=N'" & cbo.Text.Replace("'", "''") & "'"
            If GetSingleData("AlnoLiaItemValues", "ItemValue", SqlText) <> "" Then
                MessageBox.Show("Already Exists.", belnelor)
                Exit Sub
            End If
            ' Answering No stops the save. Nothing has been written at this point.
            If MessageBox.Show("Do you want to Save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then Exit Sub

            ' New values are stored with ItemActive '1'.
            SqlText = "INSERT INTO AlnoLiaItemValues ([ItemName],[ItemValue],[ItemActive]) VALUES ('" & ItemName & "',N'" & cbo.Text.Replace("'", "''") & "','1')"


            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("SaveRecord") IsNot Nothing Then ds.Tables("SaveRecord").Clear()
            da.Fill(ds, "SaveRecord")
            ' formStatus is 0 while the combo is refilled, so handlers that check for 1 skip their
            ' work during the rebuild. LoadItems catches its own errors, so formStatus always
            ' returns to 1 once this point is reached. A failure in the insert ends the method
            ' before formStatus is changed.
            formStatus = 0

            LoadItems(cbo, ItemName)
            formStatus = 1
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
    Public Sub DeleteRecord(ByRef cbo As ComboBox, ItemName As String)
        Try


            ' This is the reverse of the SaveRecord check: deletion goes ahead only when the exact
            ' value exists under this ItemName.
            If GetSingleData("AlnoLiaItemValues", "ItemValue", "SELECT [ItemValue] FROM [AlnoLiaItemValues] Where [ItemName]='" & ItemName & "' and ItemValue=N'" & cbo.Text.Replace("'", "''") & "'") = "" Then
                MessageBox.Show("Not Exists.", belnelor)
                Exit Sub
            End If
            If MessageBox.Show("Do you want to Delete?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then Exit Sub


            SqlText = "DELETE FROM AlnoLiaItemValues Where [ItemName]='" & ItemName & "' and [ItemValue]=N'" & cbo.Text.Replace("'", "''") & "'"

            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' Delete reuses the "SaveRecord" table name and runs its statement the same way
            ' SaveRecord does.
            If ds.Tables("SaveRecord") IsNot Nothing Then ds.Tables("SaveRecord").Clear()
            da.Fill(ds, "SaveRecord")

            formStatus = 0
            LoadItems(cbo, ItemName)
            formStatus = 1
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
    Private Sub LoadItems(ByRef cbo As ComboBox, ItemName As String)
        Try
            ' The UNION adds one blank entry and also removes duplicate values, so the combo can
            ' start empty and lists each stored value once.
            SqlText = "SELECT '' as ItemValue Union SELECT [ItemValue] FROM [AlnoLiaItemValues] where ItemName='" & ItemName & "'"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' Each list name gets its own table in ds, so reloading one list does not disturb
            ' another.
            If ds.Tables(ItemName) IsNot Nothing Then ds.Tables(ItemName).Clear()
            da.Fill(ds, ItemName)
            ' Both name arguments are ItemValue, so each entry's shown text is also its value.
            PopulateComboV2(cbo, ds.Tables(ItemName), "ItemValue", "ItemValue")


        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Each tick reloads the list without checking formStatus. The timer only runs while
        ' CheckBoxAuto is checked.
        getReportPendingList()
    End Sub

    Private Sub getReportPendingList()
        ' The grid is emptied before the query runs, so an exception in the query leaves it blank
        ' rather than stale.
        DataGridView4.Rows.Clear()
        ' Same procedure and arguments as the Pending Reports button, but with
        ' @Report='PendingTracksDepartmentWise'.
        SqlText = "exec [spPatientNonGeneratedReports] @DateFrom='" & DateTimePickerDateFrom.Value.Date & "',@DateTo='" & DateTimePickerDateTo.Value.Date & "',@Department='" & ComboBoxDepartment.Text.Replace("'", "''") & "',@Report='PendingTracksDepartmentWise'"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)

        da.SelectCommand = cmd
        If dsTestReportGenerate.Tables("PendingReportList") IsNot Nothing Then dsTestReportGenerate.Tables("PendingReportList").Clear()
        da.Fill(dsTestReportGenerate, "PendingReportList")

        With dsTestReportGenerate.Tables("PendingReportList")
            ' Grid rows are added one per table row, so grid row i always matches table row i
            ' after the clear above.
            For i As Integer = 0 To .Rows.Count - 1
                DataGridView4.Rows.Add()
                DataGridView4.Item("PendingTrack", i).Value = .Rows(i)("TrackNumber")
                DataGridView4.Item("LabSampleCollectionTime", i).Value = .Rows(i)("LabSampleCollectionTimeDisplay")
                ' An AlarmState of 1 colours the collection-time cell red. Any other value sets it
                ' white, so a reused row loses an earlier red.
                DataGridView4.Rows(i).Cells("LabSampleCollectionTime").Style.BackColor =
                    IIf(.Rows(i)("AlarmState") = 1, Color.Red, Color.White)

            Next
        End With
    End Sub

    Private Sub CheckBoxAuto_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAuto.CheckedChanged
        Timer1.Enabled = CheckBoxAuto.Checked
    End Sub

    Private Sub ComboBoxDepartment_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxDepartment.SelectedIndexChanged
        ' The check on formStatus stops this from querying while the combo is being filled.
        If formStatus = 1 Then getReportPendingList()
    End Sub

    Private Sub DataGridView4_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView4.CellContentClick
        ' Picking a pending track also sets the report name to one active report of the
        ' department. Without an ORDER BY, which report is chosen when several exist is left to
        ' the database.
        TextBoxTrackNumber.Text = DataGridView4.Item("PendingTrack", e.RowIndex).Value
        SqlText = "select top 1 [Name] as ReportName from TestReports where Department='" & ComboBoxDepartment.Text.Replace("'", "''") & "'" & " and ReportActive=1"
        ComboBoxReportName.Text = GetSingleData("TestReports", "ReportName", SqlText)

    End Sub

    Private Sub ButtonRefreshPendingList_Click(sender As Object, e As EventArgs) Handles ButtonRefreshPendingList.Click
        If formStatus = 1 Then getReportPendingList()


    End Sub

    Private Sub ButtonRejected_Click(sender As Object, e As EventArgs) Handles ButtonRejected.Click
        If ComboBoxDepartment.Text = "" Then
            MessageBox.Show("Select Department.", belnelor)
            ComboBoxDepartment.Focus()
            Exit Sub
        End If
        TextBoxTrackNumber.Text = ""
        Dim fGeneralSearch As New FormGeneralSearch()
        gSearchValue = ""
        ' Same pattern as the Not Approved button, with @RecordName='PMS_RejectedReports'.
        SqlText = "Exec PMS_spRecords @RecordName='PMS_RejectedReports', @DateFrom='" & DateTimePickerDateFrom.Value.Date & "', @DateTo='" & DateTimePickerDateTo.Value.Date & "', @Administrator=1, @EntryBy='Asd', @TrackNo='', @ID='1618', @ReceiptNumber='',@DepartmentName='" & ComboBoxDepartment.Text.Replace("'", "''") & "'"
        fGeneralSearch.Text = "Rejected_Reports_List_" + ComboBoxDepartment.Text
        fGeneralSearch.ComboBoxNoofColumns.Text = 7
        fGeneralSearch.PassQuery(SqlText)
    End Sub

    Private Sub ButtonTransfered_Click(sender As Object, e As EventArgs) Handles ButtonTransferred.Click
        If ComboBoxDepartment.Text = "" Then
            MessageBox.Show("Select Department.", belnelor)
            ComboBoxDepartment.Focus()
            Exit Sub
        End If

        TextBoxTrackNumber.Text = ""
        Dim fGeneralSearch As New FormGeneralSearch()
        gSearchValue = ""
        ' Same pattern again, with @RecordName='PMS_TransferredReports'. The title keeps the
        ' spelling "Transfered".
        SqlText = "Exec PMS_spRecords @RecordName='PMS_TransferredReports', @DateFrom='" & DateTimePickerDateFrom.Value.Date & "', @DateTo='" & DateTimePickerDateTo.Value.Date & "', @Administrator=1, @EntryBy='Asd', @TrackNo='', @ID='1618', @ReceiptNumber='',@DepartmentName='" & ComboBoxDepartment.Text.Replace("'", "''") & "'"
        fGeneralSearch.Text = "Transfered_Reports_List_" + ComboBoxDepartment.Text
        fGeneralSearch.ComboBoxNoofColumns.Text = 7
        fGeneralSearch.PassQuery(SqlText)
    End Sub

    Private Sub ButtonRejected_GotFocus(sender As Object, e As EventArgs) Handles ButtonRejected.GotFocus
        gSearchValue = gSearchValue & "#"
        TextBoxTrackNumber.Text = gSearchValue.Split("#")(0)
        gSearchValue = ""
        If TextBoxTrackNumber.Text <> "" Then TextBoxTrackNumber.Focus()
    End Sub

    Private Sub ButtonTransferred_GotFocus(sender As Object, e As EventArgs) Handles ButtonTransferred.GotFocus
        gSearchValue = gSearchValue & "#"
        TextBoxTrackNumber.Text = gSearchValue.Split("#")(0)
        gSearchValue = ""
        If TextBoxTrackNumber.Text <> "" Then TextBoxTrackNumber.Focus()
    End Sub

    Private Sub ButtonPending_Click(sender As Object, e As EventArgs) Handles ButtonPending.Click
        If ComboBoxDepartment.Text = "" Then
            MessageBox.Show("Select Department.", belnelor)
            ComboBoxDepartment.Focus()
            Exit Sub
        End If

        TextBoxTrackNumber.Text = ""
        Dim fGeneralSearch As New FormGeneralSearch()
        gSearchValue = ""
        ' This asks for PendingTrackDetails with an empty @TrackNo, so the list is not limited to
        ' one track.
        SqlText = "exec [spPatientNonGeneratedReports] @DateFrom='" & DateTimePickerDateFrom.Value.Date & "',@DateTo='" & DateTimePickerDateTo.Value.Date & "',@Department='" & ComboBoxDepartment.Text.Replace("'", "''") & "',@Report='PendingTrackDetails',@TrackNo=''"

        fGeneralSearch.Text = "Pending_Details_List_" & ComboBoxDepartment.Text
        fGeneralSearch.ComboBoxNoofColumns.Text = 7
        fGeneralSearch.PassQuery(SqlText)
    End Sub

    Private Sub ButtonPending_GotFocus(sender As Object, e As EventArgs) Handles ButtonPending.GotFocus
        gSearchValue = gSearchValue & "#"
        TextBoxTrackNumber.Text = gSearchValue.Split("#")(0)
        gSearchValue = ""
        If TextBoxTrackNumber.Text <> "" Then TextBoxTrackNumber.Focus()
    End Sub

    Private Sub LabelUnselectAllImage_Click(sender As Object, e As EventArgs) Handles LabelUnselectAllImage.Click
        ' Clears the Included check on every image row. LabelSelectAllImage below sets it again.
        For i As Integer = 0 To DataGridViewTrackImages.Rows.Count - 1
            DataGridViewTrackImages.Item("Included", i).Value = False
        Next
    End Sub

    Private Sub LabelSelectImage_Click(sender As Object, e As EventArgs) Handles LabelSelectAllImage.Click
        For i As Integer = 0 To DataGridViewTrackImages.Rows.Count - 1
            DataGridViewTrackImages.Item("Included", i).Value = True
        Next
    End Sub

    Private Sub LabelSample_Click(sender As Object, e As EventArgs) Handles LabelSample.Click
        ' A SelectedIndex of 0 is refused along with no selection (-1), so the first entry cannot
        ' be used.
        If Not ComboBoxReportName.SelectedIndex > 0 Then
            MessageBox.Show("Select Report", belnelor)
            Exit Sub
        End If

        Dim fPredefinedFields As New PMS_TestReportPredefinedValues()
        ' The dialog edits RichTextBoxSample for the chosen report name, with 2 and False as its
        ' fixed arguments.
        fPredefinedFields.passRichTextBox(RichTextBoxSample, 2, ComboBoxReportName.Text, False)
        fPredefinedFields.LabelPredefinedField.Text = "Sample"
        fPredefinedFields.LabelTitle.Text = "Sample"
        ' The signature group, the selection-done button and the ItemSelect column are hidden
        ' before the dialog opens modally.
        fPredefinedFields.GroupBoxSign.Visible = False
        fPredefinedFields.ButtonSelectionDone.Visible = False
        fPredefinedFields.DataGridView1.Columns("ItemSelect").Visible = False
        fPredefinedFields.BringToFront()
        fPredefinedFields.ShowDialog()
    End Sub
End Class
