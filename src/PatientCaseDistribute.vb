Imports ClassLibraryMicrosoftVisualStudio
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' A legal case (CaseNo) gathers patients; cases are saved to PatientCaseRecords with their
''' patients in PatientCaseRecordsPatients, then transferred to where PatientCaseCollectionForward
''' receives and forwards them.
''' </summary>
Partial Public Class PatientCaseDistribute
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Index of the list column that TextBoxSearchValue_TextChanged filters on; it starts at 0 and
    ''' follows the last data cell clicked in DataGridView1.
    ''' </summary>
    Private col As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub TextBoxTrackNumber_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTrackNumber.TextChanged
        ' Fewer than eight characters run no query, so the lookup does not fire on each early
        ' keystroke.
        If Len(TextBoxTrackNumber.Text) < 8 Then Exit Sub
        ' coalesce turns a null Ward, Bed or Cabin into an empty string, because those three are
        ' assigned to Text below without the & "" used for the ID.
        Dim Track As DataTable = FillWith("CaseTrack", "select PatientID, TrackDate, coalesce(Ward,'') as Ward, coalesce(Bed,'') as Bed, coalesce(Cabin,'') as Cabin from Registration where TrackNumber=?", TextBoxTrackNumber.Text)
        If Track.Rows.Count = 0 Then Exit Sub
        With Track.Rows(0)
            ' Setting the ID raises TextBoxPatientId_TextChanged, which loads the patient's own
            ' details.
            TextBoxPatientId.Text = .Item("PatientID") & ""
            TextBoxRegistrationNo.Text = TextBoxTrackNumber.Text
            If IsDate(.Item("TrackDate")) Then DateTimePickerRegistrationDate.Value = .Item("TrackDate")
            TextBoxWard.Text = .Item("Ward") : TextBoxBed.Text = .Item("Bed") : TextBoxCabin.Text = .Item("Cabin")
        End With
    End Sub

    Private Sub TextBoxPatientId_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPatientId.TextChanged
        ' An empty or unknown ID leaves the patient boxes as they are.
        If TextBoxPatientId.Text = "" Then Exit Sub
        Dim Patient As DataTable = FillWith("CasePatient", "select PatientName, PatientAddressLine1, PatientCity, PatientSex, PatientPhone2, PatientPoliceStation, NID, PatientBirthDate from Patient where PatientId=?", TextBoxPatientId.Text)
        If Patient.Rows.Count = 0 Then Exit Sub
        With Patient.Rows(0)
            TextBoxPatientName.Text = .Item("PatientName") & ""
            TextBoxPatientAddress.Text = .Item("PatientAddressLine1") & ""
            ComboBoxDistrict.Text = .Item("PatientCity") & ""
            ComboBoxSex.Text = .Item("PatientSex") & ""
            TextBoxMobile.Text = .Item("PatientPhone2") & ""
            ComboBoxPoliceStation.Text = .Item("PatientPoliceStation") & ""
            TextBoxNID.Text = .Item("NID") & ""
            If IsDate(.Item("PatientBirthDate")) Then
                ' DateDiff by month counts month boundaries crossed, not full months, so the
                ' current month counts even before the birth day of the month; 170 months gives
                ' year 14 and month "02", and the day box is not set here.
                Dim Months As Integer = DateDiff(DateInterval.Month, CDate(.Item("PatientBirthDate")), Now.Date)
                ComboBoxPatientAgeYear.Text = Months \ 12
                ComboBoxPatientAgeMonth.Text = Format(Months Mod 12, "00")
            End If
        End With
    End Sub

    ''' <summary>A name typed without an ID is looked up among the patients.</summary>
    Private Sub FindPatientByName()
        ' Runs only with no ID loaded and a non-blank name. An empty mobile makes ?='' true and
        ' matches any phone; otherwise the phone must be equal. Of several matches the latest
        ' EntryOn wins, and setting its ID loads the patient through TextBoxPatientId_TextChanged.
        If TextBoxPatientId.Text <> "" Or TextBoxPatientName.Text.Trim = "" Then Exit Sub
        Dim Found As DataTable = FillWith("CasePatientFind", "select PatientId from Patient where PatientName=? and (?='' or PatientPhone2=?) order by EntryOn desc", TextBoxPatientName.Text.Trim, TextBoxMobile.Text, TextBoxMobile.Text)
        If Found.Rows.Count > 0 Then TextBoxPatientId.Text = Found.Rows(0)("PatientId")
    End Sub

    Private Sub TextBoxPatientName_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxPatientName.KeyDown
        If e.KeyCode = Keys.Enter Then FindPatientByName()
    End Sub

    Private Sub TextBoxPatientName_LostFocus(sender As Object, e As EventArgs) Handles TextBoxPatientName.LostFocus
        FindPatientByName()
    End Sub

    ''' <summary>A new patient can be made only from a typed name with no patient loaded.</summary>
    Private Sub TextBoxPatientName_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPatientName.TextChanged
        ' A loaded ID keeps the button off even while the name is edited.
        ButtonNewPatient.Enabled = TextBoxPatientId.Text = "" And TextBoxPatientName.Text.Trim <> ""
    End Sub

    Private Sub ButtonNewPatient_Click(sender As Object, e As EventArgs) Handles ButtonNewPatient.Click
        Dim newPatient As New Patient
        ' The dialog is given TextBoxPatientId and the add-new mode, and ShowDialog blocks this
        ' form until it closes.
        newPatient.PassTextbox(TextBoxPatientId, EntryMode.AddNewMode)
        newPatient.ShowDialog()
    End Sub

    Private Sub ComboBoxPoliceStation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPoliceStation.SelectedIndexChanged
        ' A station such as "Alpha, Beta" puts "Beta" into the district; text with no comma leaves
        ' the district alone.
        If InStr(ComboBoxPoliceStation.Text, ",") > 0 Then ComboBoxDistrict.Text = ComboBoxPoliceStation.Text.Split(",")(1).Trim
    End Sub

    Private Sub ButtonUpdatePatientInfo_Click(sender As Object, e As EventArgs) Handles ButtonUpdatePatientInfo.Click
        If TextBoxPatientId.Text = "" Then Exit Sub
        If MessageBox.Show("Do you want to update patient info?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Try
            ' ExecuteWith needs Conn open; Finally closes it whether the update worked or not.
            Conn.Open()
            ExecuteWith("Update Patient set PatientName=?, PatientAddressLine1=?, PatientCity=?, PatientPhone2=?, PatientSex=?, PatientPoliceStation=?, NID=? where PatientID=?", TextBoxPatientName.Text, TextBoxPatientAddress.Text, ComboBoxDistrict.Text, TextBoxMobile.Text, ComboBoxSex.Text, ComboBoxPoliceStation.Text, TextBoxNID.Text, TextBoxPatientId.Text)
            MessageBox.Show("Patient info updated.", belnelor)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        Finally
            Conn.Close()
        End Try
    End Sub

    ''' <summary>Adds the patient on the form to the case; a patient stands once in a case.</summary>
    Private Sub ButtonAddPatient_Click(sender As Object, e As EventArgs) Handles ButtonAddPatient.Click
        If TextBoxPatientId.Text = "" Then
            MessageBox.Show("Select a patient", belnelor)
            Exit Sub
        End If
        ' IDs are compared as text, so the same patient cannot appear twice in the case grid.
        For Each Row As DataGridViewRow In DataGridViewPatient.Rows
            If Row.Cells("PatientID").Value & "" = TextBoxPatientId.Text Then
                MessageBox.Show("This patient is in the case already", belnelor)
                Exit Sub
            End If
        Next
        ' Age is packed as seven digits, year padded to three and month and day to two: year 5,
        ' month 3 and an empty day give "0050300"; Right keeps only the last digits of longer
        ' input.
        Dim Age As String = Microsoft.VisualBasic.Right("000" & ComboBoxPatientAgeYear.Text.Trim, 3) & Microsoft.VisualBasic.Right("00" & ComboBoxPatientAgeMonth.Text.Trim, 2) & Microsoft.VisualBasic.Right("00" & ComboBoxPatientAgeDay.Text.Trim, 2)
        ' Values follow the grid's column order, the "X" of the remove column first; LoadRecord
        ' adds rows in the same order.
        DataGridViewPatient.Rows.Add("X", TextBoxPatientId.Text, TextBoxPatientName.Text, TextBoxRegistrationNo.Text, DateTimePickerRegistrationDate.Value.Date, TextBoxTrackNumber.Text, Age, ComboBoxSex.Text, TextBoxMobile.Text, TextBoxPatientAddress.Text, TextBoxWard.Text, TextBoxBed.Text, TextBoxCabin.Text, ComboBoxPoliceStation.Text, ComboBoxDistrict.Text, TextBoxNID.Text)
    End Sub

    Private Sub DataGridViewPatient_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewPatient.CellContentClick
        ' Only the remove column of a data row takes the patient off; the database changes on the
        ' next save.
        If e.RowIndex < 0 OrElse DataGridViewPatient.Columns(e.ColumnIndex).Name <> "dgvColRemovePatient" Then Exit Sub
        DataGridViewPatient.Rows.RemoveAt(e.RowIndex)
    End Sub

    Private Sub DataGridViewPatient_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridViewPatient.RowHeaderMouseClick
        If e.RowIndex < 0 Then Exit Sub
        ' Clearing first makes the assignment raise TextChanged even when the same ID is already
        ' loaded, so the patient is read again.
        TextBoxPatientId.Text = ""
        TextBoxPatientId.Text = DataGridViewPatient("PatientID", e.RowIndex).Value & ""
    End Sub

    Private Sub ButtonClearForm_Click(sender As Object, e As EventArgs) Handles ButtonClearForm.Click
        ' Date pickers and the case list keep their values.
        For Each Box As Control In {TextBoxCaseNo, TextBoxCourtDetails, TextBoxRemarks, TextBoxTrackNumber, TextBoxPatientId, TextBoxPatientName, TextBoxPatientAddress, TextBoxMobile, TextBoxNID, TextBoxRegistrationNo, TextBoxWard, TextBoxBed, TextBoxCabin, ComboBoxSex, ComboBoxPoliceStation, ComboBoxDistrict, TextBoxTransferNote}
            Box.Text = ""
        Next
        DataGridViewPatient.Rows.Clear()
    End Sub

    ''' <summary>Saves the case with its patients; a case already saved is rewritten, its transfer kept.</summary>
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        If TextBoxCaseNo.Text.Trim = "" Or DataGridViewPatient.Rows.Count = 0 Then
            MessageBox.Show("Enter the case number and add its patients", belnelor)
            Exit Sub
        End If
        ' FillWith runs before Conn.Open because the data adapter opens and closes a closed
        ' connection itself; Exists picks update or insert and the prompt wording.
        Dim Exists As Boolean = FillWith("CaseExists", "select CaseNo from PatientCaseRecords where CaseNo=?", TextBoxCaseNo.Text).Rows.Count > 0
        If MessageBox.Show(IIf(Exists, "Do you want to update?", "Do you want to save?"), belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Try
            Conn.Open()
            If Exists Then
                ' An existing case keeps its transfer columns, since only date, court details and
                ' remarks are rewritten.
                ExecuteWith("update PatientCaseRecords set CaseDate=?, CourtDetails=?, Remarks=? where CaseNo=?", DateTimePickerPatientCaseDate.Value.Date, TextBoxCourtDetails.Text, TextBoxRemarks.Text, TextBoxCaseNo.Text)
            Else
                ' A new case starts untransferred, with the current UserName as EntryBy.
                ExecuteWith("insert into PatientCaseRecords (CaseNo, CaseDate, CourtDetails, Remarks, EntryBy, IsTransfered) values (?,?,?,?,?,0)", TextBoxCaseNo.Text, DateTimePickerPatientCaseDate.Value.Date, TextBoxCourtDetails.Text, TextBoxRemarks.Text, UserName)
            End If
            ' The links are deleted and inserted again from the grid, so the table ends up holding
            ' exactly the grid's patients, removals included.
            ExecuteWith("delete from PatientCaseRecordsPatients where CaseNo=?", TextBoxCaseNo.Text)
            For Each Row As DataGridViewRow In DataGridViewPatient.Rows
                ExecuteWith("insert into PatientCaseRecordsPatients (PatientID, CaseNo) values (?,?)", Row.Cells("PatientID").Value & "", TextBoxCaseNo.Text)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            Exit Sub
        Finally
            Conn.Close()
        End Try
        MessageBox.Show(IIf(Exists, "Updated", "Saved"), belnelor)
        ShowCases("r.CaseNo=?", TextBoxCaseNo.Text)
    End Sub

    ''' <summary>Lists the cases that meet Condition, each with its patients' names.</summary>
    Private Sub ShowCases(ByVal Condition As String, ByVal ParamArray Values() As Object)
        ' Condition is pasted into the SQL and its ? markers are bound from Values in order. The
        ' '' as Patients column is filled in the loop; the Copy leaves ds.Tables("PatientCases")
        ' as the query returned it.
        Dim Cases As DataTable = FillWith("PatientCases", "select CaseNo, CaseDate, coalesce(TransferTo,'') as TransferTo, '' as Patients, CourtDetails, Remarks, EntryBy from PatientCaseRecords r where " & Condition & " order by CaseDate", Values).Copy
        DataGridView1.Rows.Clear()
        For Each Row As DataRow In Cases.Rows
            ' One query per case; a case with patients A and B gets "A, B", and one whose links
            ' match no patient gets an empty string.
            Dim Names = FillWith("PatientCaseNames", "select PatientName from PatientCaseRecordsPatients c inner join Patient p on c.PatientID=p.PatientId where c.CaseNo=?", Row("CaseNo")).Rows.Cast(Of DataRow).Select(Function(n) n("PatientName") & "")
            Row("Patients") = String.Join(", ", Names)
            ' False goes first for the unticked SelectedRecord column, so the grid's columns must
            ' be that tick followed by the seven query columns in order.
            DataGridView1.Rows.Add(New Object() {False}.Concat(Row.ItemArray).ToArray)
        Next
    End Sub

    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        ' Adding a day to To with < includes the whole last day: the same day for both covers
        ' midnight to the next midnight.
        ShowCases("r.CaseDate>=? and r.CaseDate<?", DTPFrom.Value.Date, DTPTo.Value.Date.AddDays(1))
    End Sub

    Private Sub ButtonSearch_Click(sender As Object, e As EventArgs) Handles ButtonSearch.Click
        ' The text is bound three times inside %, matching within the case number, a patient name
        ' or a patient ID; empty text gives "%%", which matches every non-null CaseNo.
        ShowCases("(r.CaseNo like ? or r.CaseNo in (select CaseNo from PatientCaseRecordsPatients c inner join Patient p on c.PatientID=p.PatientId where p.PatientName like ? or p.PatientId like ?))", "%" & TextBoxSearchValue.Text & "%", "%" & TextBoxSearchValue.Text & "%", "%" & TextBoxSearchValue.Text & "%")
    End Sub

    ''' <summary>The cases whose number begins with what is typed are listed.</summary>
    Private Sub TextBoxCaseNo_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCaseNo.TextChanged
        If TextBoxCaseNo.Text.Trim = "" Then Exit Sub
        ' Each keystroke requeries by prefix; LoadRecord setting this box runs it too.
        ShowCases("r.CaseNo like ?", TextBoxCaseNo.Text & "%")
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' Filters the listed rows without a query. Both sides are upper-cased, so "ab" becomes
        ' "*AB*" and matches "xAbx"; ?, # and [ ] act as Like pattern characters.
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
        ' A row header click has column -1 and keeps the previous filter column.
        If e.ColumnIndex <> -1 Then col = e.ColumnIndex
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' A check box cell holds its new tick only in edit until committed; committing at once
        ' lets ButtonTransfer_Click read it while the cell still has focus.
        If e.RowIndex >= 0 AndAlso DataGridView1.Columns(e.ColumnIndex).Name = "SelectedRecord" Then DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    Private Sub DataGridView1_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick
        If e.RowIndex < 0 Then Exit Sub
        LoadRecord(DataGridView1("CaseNo", e.RowIndex).Value & "")
    End Sub

    Private Sub ButtonLoadRecord_Click(sender As Object, e As EventArgs) Handles ButtonLoadRecord.Click
        LoadRecord(TextBoxCaseNo.Text)
    End Sub

    ''' <summary>Loads a saved case and its patients back into the form.</summary>
    Private Sub LoadRecord(ByVal CaseNo As String)
        Dim Record As DataTable = FillWith("PatientCaseLoad", "select * from PatientCaseRecords where CaseNo=?", CaseNo)
        If Record.Rows.Count = 0 Then
            MessageBox.Show("No case " & CaseNo, belnelor)
            Exit Sub
        End If
        With Record.Rows(0)
            TextBoxCaseNo.Text = .Item("CaseNo")
            If IsDate(.Item("CaseDate")) Then DateTimePickerPatientCaseDate.Value = .Item("CaseDate")
            TextBoxCourtDetails.Text = .Item("CourtDetails") & ""
            TextBoxRemarks.Text = .Item("Remarks") & ""
            ComboBoxTransferTo.Text = .Item("TransferTo") & ""
            TextBoxTransferNote.Text = .Item("TransferNote") & ""
        End With
        DataGridViewPatient.Rows.Clear()
        ' Each patient is paired with its registration of highest TrackNumber; the left outer join
        ' keeps patients with none, whose registration columns come back null. TrackNumber serves
        ' as RegistrationNo too, and PatientTrackAge fills the age column.
        Dim Patients As DataTable = FillWith("PatientCaseLoadPatients", "select p.PatientId, p.PatientName, r.TrackNumber as RegistrationNo, r.TrackDate, r.TrackNumber, r.PatientTrackAge, p.PatientSex, p.PatientPhone2, p.PatientAddressLine1, r.Ward, r.Bed, r.Cabin, p.PatientPoliceStation, p.PatientCity, p.NID from PatientCaseRecordsPatients c inner join Patient p on c.PatientID=p.PatientId left outer join Registration r on r.TrackNumber=(select max(TrackNumber) from Registration x where x.PatientID=p.PatientId) where c.CaseNo=?", CaseNo)
        For Each Row As DataRow In Patients.Rows
            DataGridViewPatient.Rows.Add(New Object() {"X"}.Concat(Row.ItemArray).ToArray)
        Next
    End Sub

    Private Sub LabelSelectAll_Click(sender As Object, e As EventArgs) Handles LabelSelectAll.Click
        ' TickAll walks every row, so cases hidden by the text filter are ticked too.
        TickAll(DataGridView1, "SelectedRecord", True)
    End Sub

    Private Sub LabelUnselectAll_Click(sender As Object, e As EventArgs) Handles LabelUnselectAll.Click
        TickAll(DataGridView1, "SelectedRecord", False)
    End Sub

    ''' <summary>Transfers the ticked cases to where the collection desk receives them.</summary>
    Private Sub ButtonTransfer_Click(sender As Object, e As EventArgs) Handles ButtonTransfer.Click
        ' A cell never ticked holds Nothing and counts as unticked; hidden rows still count when
        ' ticked.
        Dim Ticked = DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) CBool(IIf(r.Cells("SelectedRecord").Value Is Nothing, False, r.Cells("SelectedRecord").Value))).ToList
        If Ticked.Count = 0 Or ComboBoxTransferTo.Text.Trim = "" Then
            MessageBox.Show("Tick the cases and choose where they are transferred to", belnelor)
            Exit Sub
        End If
        If MessageBox.Show("Do you want to transfer " & Ticked.Count & " case(s)?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Try
            Conn.Open()
            For Each Row As DataGridViewRow In Ticked
                ' Every ticked case gets the same transfer fields and ReceiveStatus 'Pending';
                ' TransferDate keeps the picker's time of day.
                ExecuteWith("update PatientCaseRecords set IsTransfered=1, TransferDate=?, TransferTo=?, TransferNote=?, TransferBy=?, TransferByName=?, TransferByDesignation=?, TransferByDepartment=?, ReceiveStatus='Pending' where CaseNo=?", DateTimePickerTransferDate.Value, ComboBoxTransferTo.Text, TextBoxTransferNote.Text, TextBoxTransferBy.Text, TextBoxTransferByName.Text, TextBoxTransferByDesignation.Text, ComboBoxTransferByDepartment.Text, Row.Cells("CaseNo").Value & "")
                ' The list cell changes in place, so the destination shows without reloading; on
                ' an error, cases already updated keep both their row and their cell.
                Row.Cells("TransferTo").Value = ComboBoxTransferTo.Text
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            Exit Sub
        Finally
            Conn.Close()
        End Try
        MessageBox.Show("Transferred", belnelor)
    End Sub
End Class
