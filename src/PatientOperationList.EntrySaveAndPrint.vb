Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PatientOperationList
    Inherits System.Windows.Forms.Form

    ''' <summary>A track number of 8 characters or more brings the admitted patient's details.</summary>
    Private Sub TextBoxTrackNumber_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTrackNumber.TextChanged
        ' Every patient box is emptied first, so a shortened, changed or unknown track number
        ' never leaves the previous patient's details on the form.
        For Each Box As Control In {TextBoxPatientId, TextBoxPatientName, TextBoxPatientAddress, TextBoxPatientCity, TextBoxMobile, TextBoxPatientFather, ComboBoxSex, TextBoxWard, TextBoxBed, TextBoxCabin}
            Box.Text = ""
        Next
        ' Text shorter than eight characters is taken as still being typed, so no lookup runs
        ' until the eighth character.
        If Len(TextBoxTrackNumber.Text) < 8 Then Exit Sub
        ' Ward, bed and cabin fall back to empty text and the age to 0300000, which the lines
        ' below show as 30 years, 00 months and 00 days; the single ? takes the track number.
        Dim Track As DataTable = FillWith("OperationPatient", "select p.PatientId, p.PatientName, p.PatientAddressLine1, p.PatientCity, p.PatientPhone2, p.PatientFather, p.PatientSex, coalesce(r.PatientTrackAge,'0300000') as PatientTrackAge, r.TrackDate, coalesce(r.Ward,'') as Ward, coalesce(r.Bed,'') as Bed, coalesce(r.Cabin,'') as Cabin from Registration r inner join Patient p on r.PatientID=p.PatientId where r.TrackNumber=?", TextBoxTrackNumber.Text)
        ' An unknown track number leaves the boxes as the loop above cleared them.
        If Track.Rows.Count = 0 Then Exit Sub
        With Track.Rows(0)
            ' Appending "" turns a database null into empty text, so the assignment does not fail.
            TextBoxPatientId.Text = .Item("PatientId") & ""
            TextBoxPatientName.Text = .Item("PatientName") & ""
            TextBoxPatientAddress.Text = .Item("PatientAddressLine1") & ""
            TextBoxPatientCity.Text = .Item("PatientCity") & ""
            TextBoxMobile.Text = .Item("PatientPhone2") & ""
            TextBoxPatientFather.Text = .Item("PatientFather") & ""
            ComboBoxSex.Text = .Item("PatientSex") & ""
            ' These three need no appended "" because the query's coalesce already turns null into
            ' empty text.
            TextBoxWard.Text = .Item("Ward") : TextBoxBed.Text = .Item("Bed") : TextBoxCabin.Text = .Item("Cabin")
            ' The track age is kept as yyyMMdd, e.g. 0300512 for 30 years 5 months 12 days.
            Dim Age As String = .Item("PatientTrackAge")
            ' Val and CInt drop the year's leading zeros only: "030" shows as 30, while the month
            ' and day keep two digits such as "05".
            ComboBoxPatientAgeYear.Text = CInt(Val(Mid(Age, 1, 3)))
            ComboBoxPatientAgeMonth.Text = Mid(Age, 4, 2)
            ComboBoxPatientAgeDay.Text = Mid(Age, 6, 2)
            ' A null or unreadable track date leaves both trackDate and the picker at their
            ' earlier values.
            If IsDate(.Item("TrackDate")) Then
                trackDate = .Item("TrackDate")
                DateTimePickerTrackDate.Value = trackDate
            End If
        End With
    End Sub

    ''' <summary>Adds the patient on the form with the operation boxes as one row of the list.</summary>
    Private Sub ButtonAdd_Click(sender As Object, e As EventArgs) Handles ButtonAdd.Click
        ' An empty patient ID means the track lookup found no patient; an operation name is also
        ' required.
        If TextBoxPatientId.Text = "" Or ComboBoxOperation.Text.Trim = "" Then
            MessageBox.Show("Enter an admitted patient's track number and the operation", belnelor)
            Exit Sub
        End If
        ' A track number may appear only once in the list, so the same admission cannot be added
        ' twice.
        For Each Row As DataGridViewRow In DataGridViewPatients.Rows
            If Row.Cells("TrackNo").Value & "" = TextBoxTrackNumber.Text Then
                MessageBox.Show("This patient is in the list already", belnelor)
                Exit Sub
            End If
        Next
        ' Values go in by position and must follow the grid's column order TrackNo, PatientName,
        ' OTNo, Diagnosis, Operation, Anesthesia, OperationNote, the names ButtonSave reads back.
        DataGridViewPatients.Rows.Add(TextBoxTrackNumber.Text, TextBoxPatientName.Text, ComboBoxOTNo.Text, ComboBoxDiagnosis.Text, ComboBoxOperation.Text, ComboBoxAnesthesia.Text, TextBoxOperationNote.Text)
        ' Only the operation boxes are cleared, so the patient and OT number stay ready for the
        ' next entry.
        For Each Box As Control In {ComboBoxDiagnosis, ComboBoxOperation, ComboBoxAnesthesia, TextBoxOperationNote}
            Box.Text = ""
        Next
    End Sub

    Private Sub ButtonAddTeamMember_Click(sender As Object, e As EventArgs) Handles ButtonAddTeamMember.Click
        ' A member needs a name; the role may stay blank.
        If ComboBoxTeamMemberName.Text.Trim = "" Then Exit Sub
        DataGridViewTeam.Rows.Add(ComboBoxTeamMemberName.Text, ComboBoxTeamMemberRole.Text)
        ComboBoxTeamMemberName.Text = "" : ComboBoxTeamMemberRole.Text = ""
    End Sub

    Private Sub AddCopyTo()
        ' Blank text and names already in the grid are ignored, so picking the same entry or
        ' pressing Enter twice still gives one row.
        If ComboBoxCopyTo.Text.Trim = "" Then Exit Sub
        For Each Row As DataGridViewRow In DataGridViewCopyTo.Rows
            If Row.Cells("CopyTo").Value & "" = ComboBoxCopyTo.Text Then Exit Sub
        Next
        DataGridViewCopyTo.Rows.Add(ComboBoxCopyTo.Text)
    End Sub

    ''' <summary>
    ''' Picking from the list and pressing Enter both add the current text through AddCopyTo.
    ''' </summary>
    Private Sub ComboBoxCopyTo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCopyTo.SelectedIndexChanged
        AddCopyTo()
    End Sub

    Private Sub ComboBoxCopyTo_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBoxCopyTo.KeyDown
        If e.KeyCode = Keys.Enter Then AddCopyTo()
    End Sub

    ''' <summary>Grid rows joined as "a;b# c;d", the layout the other patient records keep.</summary>
    Private Function JoinRows(ByVal dgv As DataGridView) As String
        ' Each cell has ";" and "#" removed so a value cannot break the layout; rows ("x","y") and
        ' ("z","w") give "x;y# z;w", and an empty grid gives "".
        Return String.Join("# ", dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(";", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) (c.Value & "").Replace(";", "").Replace("#", "")))))
    End Function

    ''' <summary>
    ''' Reverses JoinRows: the grid is emptied, each "#" part is trimmed of the space JoinRows puts
    ''' after "#", and its ";" parts become one row's cells; empty text adds no rows.
    ''' </summary>
    Private Sub SplitRows(ByVal dgv As DataGridView, ByVal Text As String)
        dgv.Rows.Clear()
        For Each Row As String In Text.Split("#")
            If Row.Trim <> "" Then dgv.Rows.Add(Row.Trim.Split(";"))
        Next
    End Sub

    ''' <summary>Saves the list (a new one gets the next number of its date) with its patients; a loaded list is rewritten.</summary>
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        If DataGridViewPatients.Rows.Count = 0 Then
            MessageBox.Show("Add the patients to be operated", belnelor)
            Exit Sub
        End If
        If MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' The day comes from the date picker and the time of day from the time picker; a time
        ' picker at 09:30 gives the chosen day at 09:30.
        Dim OperationTime As Date = DateTimePickerOperationDate.Value.Date + DateTimePickerOperationTime.Value.TimeOfDay
        If TextBoxOperationID.Text = "" Then
            ' A new list is numbered within its operation day: the prefix is "OT", the day as
            ' yyyyMMdd and a dash, and with three IDs already starting with that prefix the count
            ' is 3, so the new ID ends in "-04". Voided lists keep their rows, so they still
            ' count.
            Dim Prefix As String = "OT" & Format(OperationTime, "yyyyMMdd") & "-"
            TextBoxOperationID.Text = Prefix & Format(Val(GetSingleData("PatientOperationList", "N", "select count(*) as N from PatientOperationList where OperationID like '" & Prefix & "%'")) + 1, "00")
        End If
        Try
            ' The connection stays open for every delete and insert below, and Finally closes it
            ' whether or not one of them fails.
            Conn.Open()
            ' Deleting first lets one path serve both cases: a new ID deletes nothing, and a
            ' loaded list is rewritten with the form's current rows.
            ExecuteWith("delete from PatientOperationList where OperationID=?", TextBoxOperationID.Text)
            ExecuteWith("delete from PatientOperationListPatients where OperationID=?", TextBoxOperationID.Text)
            ' The ten values follow the ten ? marks in order; copies and team are stored as
            ' JoinRows text, and UserName is recorded as EntryBy.
            ExecuteWith("insert into PatientOperationList (OperationID, DepartmentName, DepartmentUnit, UnitHead, OperationDateTime, CopyTo, Team, PreparedBy, Remarks, EntryBy) values (?,?,?,?,?,?,?,?,?,?)", TextBoxOperationID.Text, ComboBoxDepartmentName.Text, ComboBoxDepartmentUnit.Text, ComboBoxUnitHead.Text, OperationTime, JoinRows(DataGridViewCopyTo), JoinRows(DataGridViewTeam), TextBoxPreparedBy.Text, TextBoxRemarks.Text, UserName)
            For Each Row As DataGridViewRow In DataGridViewPatients.Rows
                ExecuteWith("insert into PatientOperationListPatients (OperationID, TrackNo, PatientName, OTNo, Diagnosis, Operation, Anesthesia, OperationNote) values (?,?,?,?,?,?,?,?)", TextBoxOperationID.Text, Row.Cells("TrackNo").Value & "", Row.Cells("PatientName").Value & "", Row.Cells("OTNo").Value & "", Row.Cells("Diagnosis").Value & "", Row.Cells("Operation").Value & "", Row.Cells("Anesthesia").Value & "", Row.Cells("OperationNote").Value & "")
            Next
        Catch ex As Exception
            ' The first error is shown and the statements after it are skipped.
            MessageBox.Show(ex.Message, belnelor)
            Exit Sub
        Finally
            Conn.Close()
        End Try
        MessageBox.Show("Saved " & TextBoxOperationID.Text, belnelor)
        ' After saving, the grid shows just this list.
        ShowLists("OperationID=?", TextBoxOperationID.Text)
    End Sub

    ''' <summary>A voided list stays on record but leaves the lists shown and printed.</summary>
    Private Sub ButtonVoid_Click(sender As Object, e As EventArgs) Handles ButtonVoid.Click
        If TextBoxOperationID.Text = "" Then Exit Sub
        If MessageBox.Show("Do you want to void operation list " & TextBoxOperationID.Text & "?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Try
            Conn.Open()
            ' ShowLists and the print query keep only rows where coalesce(Void,0) is 0, so a null
            ' Void counts as not voided.
            ExecuteWith("update PatientOperationList set Void=1, VoidBy=?, VoidOn=? where OperationID=?", UserName, Now, TextBoxOperationID.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            Exit Sub
        Finally
            Conn.Close()
        End Try
        MessageBox.Show("Voided", belnelor)
        ' Clearing the form drops the ID, so a later save numbers a new list instead of rewriting
        ' the voided one.
        ButtonClearForm.PerformClick()
    End Sub

    Private Sub ButtonClearForm_Click(sender As Object, e As EventArgs) Handles ButtonClearForm.Click
        ' With no ID, the next save numbers a new list.
        TextBoxOperationID.Text = ""
        ' Emptying the track number fires its TextChanged handler, which clears the patient boxes.
        TextBoxTrackNumber.Text = ""
        For Each Box As Control In {ComboBoxDepartmentName, ComboBoxDepartmentUnit, ComboBoxUnitHead, ComboBoxOTNo, ComboBoxDiagnosis, ComboBoxOperation, ComboBoxAnesthesia, TextBoxOperationNote, TextBoxPreparedBy, TextBoxRemarks, ComboBoxCopyTo}
            Box.Text = ""
        Next
        DataGridViewPatients.Rows.Clear()
        DataGridViewTeam.Rows.Clear()
        DataGridViewCopyTo.Rows.Clear()
    End Sub

    ''' <summary>Lists the lists that are not void and meet Condition in DataGridView1.</summary>
    Private Sub ShowLists(ByVal Condition As String, ByVal ParamArray Values() As Object)
        ' Condition is placed after the void filter and its ? marks take Values in order; the
        ' selected columns must stay in DataGridView1's column order, as each row is added by
        ' position from ItemArray.
        Dim Lists As DataTable = FillWith("PatientOperationLists", "select OperationID, DepartmentName, DepartmentUnit, UnitHead, OperationDateTime, CopyTo as dgvCopyTo, PreparedBy, Remarks, EntryOn, EntryBy from PatientOperationList where coalesce(Void,0)=0 and " & Condition & " order by OperationDateTime", Values)
        DataGridView1.Rows.Clear()
        For Each Row As DataRow In Lists.Rows
            DataGridView1.Rows.Add(Row.ItemArray)
        Next
    End Sub

    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        ' Adding a day to the To date with a strict < takes in all of that day; with From and To
        ' on the same day the range runs from its midnight to the next.
        ShowLists("OperationDateTime>=? and OperationDateTime<?", DTPFrom.Value.Date, DTPTo.Value.Date.AddDays(1))
    End Sub

    Private Sub ButtonSearch_Click(sender As Object, e As EventArgs) Handles ButtonSearch.Click
        ' The search text fills all three ? marks wrapped in %, so it matches any part of a list
        ' ID, a track number or a patient name.
        ShowLists("(OperationID like ? or OperationID in (select OperationID from PatientOperationListPatients where TrackNo like ? or PatientName like ?))", "%" & TextBoxSearchValue.Text & "%", "%" & TextBoxSearchValue.Text & "%", "%" & TextBoxSearchValue.Text & "%")
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' The filter works on the rows already shown, in the column last clicked (col); both sides
        ' are upper-cased so case is ignored, and the stars make it a contains match.
        Dim t As String = "*" + TextBoxSearchValue.Text.ToUpper + "*"
        Try
            For r As Integer = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(r).Visible = (DataGridView1.Item(col, r).Value & "").ToString.ToUpper Like t
            Next
        Catch ex As ArgumentException
            ' An incomplete pattern, such as an unclosed "[", leaves the rows as they are until
            ' the text forms a valid pattern.
        End Try
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If e.RowIndex = -1 Then Exit Sub
        ' Header-row clicks are ignored, and a row-header click keeps the previous column.
        If e.ColumnIndex <> -1 Then col = e.ColumnIndex
    End Sub

    ''' <summary>Loads a listed operation list back into the form to be changed, voided or printed.</summary>
    Private Sub LoadList(ByVal RowIndex As Integer)
        ' A header-row click gives a row index of -1.
        If RowIndex < 0 Then Exit Sub
        Dim List As DataTable = FillWith("PatientOperationListLoad", "select * from PatientOperationList where OperationID=?", DataGridView1("OperationID", RowIndex).Value & "")
        If List.Rows.Count = 0 Then Exit Sub
        ' Clearing first keeps the patient rows added below from joining those of the previous
        ' list.
        ButtonClearForm_Click(Nothing, Nothing)
        With List.Rows(0)
            ' With the ID set, a later save rewrites this list rather than numbering a new one.
            TextBoxOperationID.Text = .Item("OperationID")
            ComboBoxDepartmentName.Text = .Item("DepartmentName") & ""
            ComboBoxDepartmentUnit.Text = .Item("DepartmentUnit") & ""
            ComboBoxUnitHead.Text = .Item("UnitHead") & ""
            ' Both pickers take the full value; one shows its day and the other its time, which
            ' ButtonSave joins again.
            If IsDate(.Item("OperationDateTime")) Then DateTimePickerOperationDate.Value = .Item("OperationDateTime") : DateTimePickerOperationTime.Value = .Item("OperationDateTime")
            TextBoxPreparedBy.Text = .Item("PreparedBy") & ""
            TextBoxRemarks.Text = .Item("Remarks") & ""
            SplitRows(DataGridViewCopyTo, .Item("CopyTo") & "")
            SplitRows(DataGridViewTeam, .Item("Team") & "")
        End With
        ' This select's column order matches the patient grid, as rows are added by position.
        For Each Row As DataRow In FillWith("PatientOperationListPatientsLoad", "select TrackNo, PatientName, OTNo, Diagnosis, Operation, Anesthesia, OperationNote from PatientOperationListPatients where OperationID=?", TextBoxOperationID.Text).Rows
            DataGridViewPatients.Rows.Add(Row.ItemArray)
        Next
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        LoadList(e.RowIndex)
    End Sub

    Private Sub DataGridView1_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        LoadList(e.RowIndex)
    End Sub

    ''' <summary>Prints the list on the form: one row per patient with the list's department, team and copies.</summary>
    Private Sub ButtonOperationListPrint_Click(sender As Object, e As EventArgs) Handles ButtonOperationListPrint.Click
        ' The report is looked up by ID, so an unsaved new list has nothing to print.
        If TextBoxOperationID.Text = "" Then
            MessageBox.Show("Save or load an operation list first", belnelor)
            Exit Sub
        End If
        ' The rows come from the database, so unsaved edits on the form are not printed; the inner
        ' join gives one row per patient, and a voided list gives none.
        Dim Rows As DataTable = FillWith("PatientOperationListReport", "select l.OperationID, l.DepartmentName, l.DepartmentUnit, l.UnitHead, l.OperationDateTime, l.CopyTo, l.Team, l.PreparedBy, l.Remarks, p.TrackNo, p.PatientName, p.OTNo, p.Diagnosis, p.Operation, p.Anesthesia, p.OperationNote from PatientOperationList l inner join PatientOperationListPatients p on l.OperationID=p.OperationID where l.OperationID=? and coalesce(l.Void,0)=0", TextBoxOperationID.Text)
        If Rows.Rows.Count = 0 Then
            MessageBox.Show("No operation list found", belnelor)
            Exit Sub
        End If
        ShowReport("CrystalReportPMSPatientOperationList", Rows, Me)
    End Sub

    Private Sub ButtonUpdatePatientInfo_Click(sender As Object, e As EventArgs) Handles ButtonUpdatePatientInfo.Click
        If TextBoxPatientId.Text = "" Then Exit Sub
        If MessageBox.Show("Do you want to update patient info?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Try
            Conn.Open()
            ' Patient boxes update the Patient row by PatientID and ward, bed and cabin update the
            ' Registration row of the track number; the message shows only when both succeed.
            ExecuteWith("Update Patient set PatientName=?, PatientAddressLine1=?, PatientCity=?, PatientPhone2=?, PatientSex=?, PatientFather=? where PatientID=?", TextBoxPatientName.Text, TextBoxPatientAddress.Text, TextBoxPatientCity.Text, TextBoxMobile.Text, ComboBoxSex.Text, TextBoxPatientFather.Text, TextBoxPatientId.Text)
            ExecuteWith("Update Registration set Ward=?, Bed=?, Cabin=? where TrackNumber=?", TextBoxWard.Text, TextBoxBed.Text, TextBoxCabin.Text, TextBoxTrackNumber.Text)
            MessageBox.Show("Patient info updated.", belnelor)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        Finally
            Conn.Close()
        End Try
    End Sub
End Class
