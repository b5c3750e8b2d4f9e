Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PatientDeathRecord
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set while one age handler writes the other's controls, so the birth date and age boxes
    ''' cannot keep triggering each other.
    ''' </summary>
    Dim settingAge As Boolean = False

    ''' <summary>The columns of PatientDeathRecord and the boxes that hold them.</summary>
    Private Function DeathFields() As Object()()
        ' Each entry pairs a column with the value now in its box. ButtonSave_Click builds the
        ' column list, the ? markers and the values from this one array, so their order lines up;
        ' TextBoxPatientIDDeath_TextChanged uses only the names. DeathDate and AdmissionDate join
        ' a date picker's date with a time picker's time of day.
        Return {
            New Object() {"PatientID", TextBoxPatientIDDeath.Text},
            New Object() {"DeathDate", DateTimePickerPatientDeathDate.Value.Date + DateTimePickerPatientDeathTime.Value.TimeOfDay},
            New Object() {"AdmissionRegNo", TextBoxAdmissionRegNo.Text},
            New Object() {"AdmissionDate", DateTimePickerAdmissionDate.Value.Date + DateTimePickerAdmissionTime.Value.TimeOfDay},
            New Object() {"Unit", ComboBoxUnit.Text}, New Object() {"Department", ComboBoxDepartment.Text},
            New Object() {"HospitalName", TextBoxHospitalName.Text}, New Object() {"HospitalCode", TextBoxHospitalCode.Text},
            New Object() {"NID", TextBoxNID.Text}, New Object() {"NIDOwner", ComboBoxNIDOwner.Text},
            New Object() {"FamilyPhone", TextBoxFamilyPhone.Text}, New Object() {"PatientFather", TextBoxPatientFather.Text},
            New Object() {"PatientMother", TextBoxPatientMother.Text}, New Object() {"PatientOccupation", ComboBoxPatientOccupation.Text},
            New Object() {"PatientReligion", ComboBoxPatientReligion.Text},
            New Object() {"DeathCause", GetDeathCauseAndTimeInterval()}, New Object() {"SignificantCondition", GetSignificantCondition()},
            New Object() {"DeathManner", ComboBoxDeathManner.Text}, New Object() {"ExternalCause", ComboBoxExternalCause.Text},
            New Object() {"ExternalCauseDescription", RichTextBoxExternalCauseDescription.Text},
            New Object() {"ExternalCauseOccurancePlace", ComboBoxExternalCauseOccurancePlace.Text},
            New Object() {"InjuryDate", DateTimePickerInjuryDate.Value}, New Object() {"AnySurgery", ComboBoxAnySurgery.Text},
            New Object() {"SurgeryDate", DateTimePickerSurgeryDate.Value}, New Object() {"SurgeryReason", RichTextBoxSurgeryReason.Text},
            New Object() {"AnyAutopsyRequest", ComboBoxAnyAutopsyRequest.Text},
            New Object() {"IsAutopsyResultInCertification", ComboBoxIsAutopsyResultInCertification.Text},
            New Object() {"IsMultiplePregnancy", ComboBoxIsMultiplePregnancy.Text}, New Object() {"IsStillborn", ComboBoxIsStillborn.Text},
            New Object() {"HoursServived", ComboBoxHoursServived.Text}, New Object() {"BirthWeight", TextBoxBirthWeight.Text},
            New Object() {"PregnancyWeek", ComboBoxPregnancyWeek.Text}, New Object() {"MotherAge", TextBoxMotherAge.Text},
            New Object() {"MotherPerinatalCondition", RichTextBoxMotherPerinatalCondition.Text},
            New Object() {"IsPastYearPregnant", ComboBoxIsPastYearPregnant.Text}, New Object() {"PregnancyRecord", ComboBoxPregnancyRecord.Text},
            New Object() {"IsDeathForPregnancy", ComboBoxIsDeathForPregnancy.Text},
            New Object() {"CertifyBy", TextBoxCertifyBy.Text}, New Object() {"CertifyByPosition", TextBoxCertifyByPosition.Text},
            New Object() {"BMDCRegNo", TextBoxBMDCRegNo.Text}, New Object() {"Remarks", RichTextBoxRemarks.Text},
            New Object() {"EntryBy", UserName}}
    End Function

    Private Sub TextBoxPatientId_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPatientId.TextChanged
        If TextBoxPatientId.Text = "" Then Exit Sub
        Dim Patient As DataTable = FillWith("DeathPatient", "select PatientName, PatientAddressLine1, PatientCity, PatientSex, PatientPhone2, PatientBirthDate, PatientFather, PatientPoliceStation, NID, PatientUnion from Patient where PatientId=?", TextBoxPatientId.Text)
        If Patient.Rows.Count = 0 Then Exit Sub
        With Patient.Rows(0)
            TextBoxPatientName.Text = .Item("PatientName") & ""
            TextBoxPatientAddress.Text = .Item("PatientAddressLine1") & ""
            ComboBoxDistrict.Text = .Item("PatientCity") & ""
            ComboBoxSex.Text = .Item("PatientSex") & ""
            TextBoxMobile.Text = .Item("PatientPhone2") & ""
            TextBoxPatientFather.Text = .Item("PatientFather") & ""
            ComboBoxPoliceStation.Text = .Item("PatientPoliceStation") & ""
            TextBoxNID.Text = .Item("NID") & ""
            ComboBoxPatientUnion.Text = .Item("PatientUnion") & ""
            ' The birth date goes through the picker, whose ValueChanged recomputes the age.
            If IsDate(.Item("PatientBirthDate")) Then DateTimePickerBirthDate.Value = .Item("PatientBirthDate")
        End With
        ' Only an empty death ID is filled in, which loads any saved death record; an ID already
        ' typed there is kept.
        If TextBoxPatientIDDeath.Text = "" Then TextBoxPatientIDDeath.Text = TextBoxPatientId.Text
    End Sub

    ''' <summary>The age is counted from the birth date to the death date.</summary>
    Private Sub DateTimePickerBirthDate_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerBirthDate.ValueChanged, DateTimePickerPatientDeathDate.ValueChanged
        If settingAge Then Exit Sub
        settingAge = True
        ' DateDiff counts month boundaries, so the next line takes one off when that many months
        ' from birth pass the death date. Born on the 20th, died on the 5th three months on:
        ' DateDiff gives 3, the 20th of the third month is later, so 2 months remain and days
        ' count from the 20th of the second month.
        Dim Months As Integer = DateDiff(DateInterval.Month, DateTimePickerBirthDate.Value.Date, DateTimePickerPatientDeathDate.Value.Date)
        If DateTimePickerBirthDate.Value.AddMonths(Months).Date > DateTimePickerPatientDeathDate.Value.Date Then Months -= 1
        ' A birth date after the death date gives zero, not a negative age; the day count is
        ' clamped the same way.
        If Months < 0 Then Months = 0
        ComboBoxPatientAgeYear.Text = Months \ 12
        ComboBoxPatientAgeMonth.Text = Format(Months Mod 12, "00")
        ComboBoxPatientAgeDay.Text = Format(Math.Max(0, DateDiff(DateInterval.Day, DateTimePickerBirthDate.Value.Date.AddMonths(Months), DateTimePickerPatientDeathDate.Value.Date)), "00")
        settingAge = False
    End Sub

    ''' <summary>A picked age sets the birth date back from the death date.</summary>
    Private Sub ComboBoxPatientAgeYear_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPatientAgeYear.SelectedIndexChanged
        ' Only a pick in the year list runs this; the month and day lists are read as they stand,
        ' and Val turns empty text into 0.
        If settingAge Then Exit Sub
        settingAge = True
        ' Death date less years, then months, then days; the birth picker's ValueChanged runs
        ' while the flag is set, so the picked age stays.
        DateTimePickerBirthDate.Value = DateTimePickerPatientDeathDate.Value.Date.AddYears(-Val(ComboBoxPatientAgeYear.Text)).AddMonths(-Val(ComboBoxPatientAgeMonth.Text)).AddDays(-Val(ComboBoxPatientAgeDay.Text))
        settingAge = False
    End Sub

    ''' <summary>Police stations are listed as "Thana, District"; the district follows the pick.</summary>
    Private Sub ComboBoxPoliceStation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPoliceStation.SelectedIndexChanged, ComboBoxPoliceStation.TextChanged
        ' TextChanged makes a typed station with a comma update the district too.
        If InStr(ComboBoxPoliceStation.Text, ",") > 0 Then ComboBoxDistrict.Text = ComboBoxPoliceStation.Text.Split(",")(1).Trim
    End Sub

    Private Sub ButtonPatientID_Click(sender As Object, e As EventArgs) Handles ButtonPatientID.Click
        ' Setting the death ID loads any saved record for that patient.
        TextBoxPatientIDDeath.Text = TextBoxPatientId.Text
    End Sub

    ''' <summary>A patient with a saved death record gets it back on the form.</summary>
    Private Sub TextBoxPatientIDDeath_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPatientIDDeath.TextChanged
        ' An empty ID or one with no saved record leaves the form as it is.
        If TextBoxPatientIDDeath.Text = "" Then Exit Sub
        Dim Record As DataTable = FillWith("DeathRecordLoad", "select * from PatientDeathRecord where PatientID=?", TextBoxPatientIDDeath.Text)
        If Record.Rows.Count = 0 Then Exit Sub
        With Record.Rows(0)
            ' Both assignments belong to the single-line If, so the time picker is set only for a
            ' valid date; its time of day is what DeathFields reads back.
            If IsDate(.Item("DeathDate")) Then DateTimePickerPatientDeathDate.Value = .Item("DeathDate") : DateTimePickerPatientDeathTime.Value = .Item("DeathDate")
            For Each Field As Object() In DeathFields()
                Dim Name As String = Field(0)
                ' DeathDate is set above; EntryBy, PatientID and AdmissionDate are not written
                ' back to the form.
                If Name = "DeathDate" Or Name = "EntryBy" Or Name = "PatientID" Or Name = "AdmissionDate" Then Continue For
                Dim Value As Object = .Item(Name)
                Select Case Name
                    Case "DeathCause" : LoadPairs(DataGridViewDeathCauseAndTimeInterval, Value & "")
                    Case "SignificantCondition" : LoadPairs(DataGridViewSignificantCondition, Value & "")
                    Case Else
                        ' A column with no matching box is skipped; Controls.Find with True also
                        ' searches nested containers.
                        If BoxName(Name) = "" Then Continue For
                        Dim Box As Control = Me.Controls.Find(BoxName(Name), True).FirstOrDefault
                        ' A null or non-date leaves the picker's current date; other boxes show
                        ' null as empty text.
                        If TypeOf Box Is DateTimePicker Then
                            If IsDate(Value) Then CType(Box, DateTimePicker).Value = Value
                        Else
                            Box.Text = Value & ""
                        End If
                End Select
            Next
        End With
    End Sub

    ''' <summary>The box that DeathFields reads a column from.</summary>
    Private Function BoxName(ByVal Column As String) As String
        ' The first existing prefix wins: "Unit" gives "ComboBoxUnit" when no TextBoxUnit exists.
        ' An empty string means no box.
        For Each Prefix As String In {"TextBox", "ComboBox", "RichTextBox", "DateTimePicker"}
            If Me.Controls.Find(Prefix & Column, True).Length > 0 Then Return Prefix & Column
        Next
        Return ""
    End Function

    ''' <summary>Reads "name;interval# name;interval" back into a two-column grid.</summary>
    Private Sub LoadPairs(ByVal dgv As DataGridView, ByVal Text As String)
        ' "A;2 days#B;1 hour" gives rows (A, 2 days) and (B, 1 hour). Blank pieces, as after a
        ' trailing #, are skipped; a piece with no ; gets an empty interval, and with several ;
        ' the first part is the name and the last the interval.
        dgv.Rows.Clear()
        For Each Pair As String In Text.Split("#")
            If Pair.Trim = "" Then Continue For
            Dim Parts() As String = Pair.Trim.Split(";")
            dgv.Rows.Add(Parts(0), IIf(Parts.Length > 1, Parts(Parts.Length - 1), ""))
        Next
    End Sub

    Private Sub ButtonAddDeathCause_Click(sender As Object, e As EventArgs) Handles ButtonAddDeathCause.Click
        ' A cause needs a name, its interval may be blank; both boxes are emptied for the next
        ' entry.
        If ComboBoxDeathCause.Text.Trim = "" Then Exit Sub
        DataGridViewDeathCauseAndTimeInterval.Rows.Add(ComboBoxDeathCause.Text, ComboBoxTimeInterval.Text)
        ComboBoxDeathCause.Text = "" : ComboBoxTimeInterval.Text = ""
    End Sub

    Private Sub ButtonAddSignificantCondition_Click(sender As Object, e As EventArgs) Handles ButtonAddSignificantCondition.Click
        If ComboBoxSignificantCondition.Text.Trim = "" Then Exit Sub
        DataGridViewSignificantCondition.Rows.Add(ComboBoxSignificantCondition.Text, ComboBoxConditionTimeInterval.Text)
        ComboBoxSignificantCondition.Text = "" : ComboBoxConditionTimeInterval.Text = ""
    End Sub

    ''' <summary>
    ''' MoveGridRow ignores moves past either end and the new-row placeholder.
    ''' </summary>
    Private Sub ButtonRowUp_Click(sender As Object, e As EventArgs) Handles ButtonRowUp.Click
        MoveGridRow(DataGridViewDeathCauseAndTimeInterval, -1)
    End Sub

    Private Sub ButtonRowDown_Click(sender As Object, e As EventArgs) Handles ButtonRowDown.Click
        MoveGridRow(DataGridViewDeathCauseAndTimeInterval, 1)
    End Sub

    Private Sub ButtonAdviceRowUp_Click(sender As Object, e As EventArgs) Handles ButtonAdviceRowUp.Click
        MoveGridRow(DataGridViewSignificantCondition, -1)
    End Sub

    Private Sub ButtonAdviceRowDown_Click(sender As Object, e As EventArgs) Handles ButtonAdviceRowDown.Click
        MoveGridRow(DataGridViewSignificantCondition, 1)
    End Sub

    Private Sub ButtonClearForm_Click(sender As Object, e As EventArgs) Handles ButtonClearForm.Click
        TextBoxTrackNumber.Text = ""
        ' Clearing the death ID ends its TextChanged handler at once, so no saved record is
        ' reloaded.
        TextBoxPatientIDDeath.Text = ""
        ClearAll()
    End Sub

    ''' <summary>One death record per patient: saving again replaces it.</summary>
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        If TextBoxPatientIDDeath.Text = "" Then
            MessageBox.Show("Enter the patient ID", belnelor)
            Exit Sub
        End If
        If DataGridViewDeathCauseAndTimeInterval.Rows.Count = 0 Then
            MessageBox.Show("Add the cause of death", belnelor)
            Exit Sub
        End If
        ' The ID goes into a literal with single quotes doubled; a non-empty result means a record
        ' exists, which only changes the prompt and message wording.
        Dim Exists As Boolean = GetSingleData("PatientDeathRecord", "PatientID", "select PatientID from PatientDeathRecord where PatientID='" & Replace(TextBoxPatientIDDeath.Text, "'", "''") & "'") <> ""
        If MessageBox.Show(IIf(Exists, "Do you want to update?", "Do you want to save?"), belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' Fields are read before the connection opens, so the values saved are those on the form
        ' when the prompt was answered.
        Dim Fields()() As Object = DeathFields()
        Try
            Conn.Open()
            ' Deleting before inserting keeps one row per patient, whether or not a record
            ' existed.
            ExecuteWith("delete from PatientDeathRecord where PatientID=?", TextBoxPatientIDDeath.Text)
            ' Three fields would give "(A, B, C) values (?,?,?)", with the values bound in that
            ' order.
            ExecuteWith("insert into PatientDeathRecord (" & String.Join(", ", Fields.Select(Function(f) CStr(f(0)))) & ") values (" & String.Join(",", Fields.Select(Function(f) "?")) & ")", Fields.Select(Function(f) f(1)).ToArray)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            Exit Sub
        Finally
            Conn.Close()
        End Try
        MessageBox.Show(IIf(Exists, "Updated", "Saved"), belnelor)
        ShowRecords("d.PatientID=?", TextBoxPatientIDDeath.Text)
    End Sub

    Private Sub ButtonDelete_Click(sender As Object, e As EventArgs) Handles ButtonDelete.Click
        If TextBoxPatientIDDeath.Text = "" Then Exit Sub
        If MessageBox.Show("Do you want to delete the death record?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Try
            Conn.Open()
            ExecuteWith("delete from PatientDeathRecord where PatientID=?", TextBoxPatientIDDeath.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            Exit Sub
        Finally
            Conn.Close()
        End Try
        MessageBox.Show("Deleted", belnelor)
        ' The form keeps its contents; only the list is emptied.
        DataGridView1.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Callers append a condition after "where ". The left outer join keeps a death record whose
    ''' patient row is missing, with null patient columns.
    ''' </summary>
    Private Const RecordQuery As String = "select d.*, p.PatientName, p.PatientSex, p.PatientAddressLine1, p.PatientCity, p.PatientBirthDate from PatientDeathRecord d left outer join Patient p on d.PatientID=p.PatientId where "

    ''' <summary>Lists the death records that meet Condition in DataGridView1.</summary>
    Private Sub ShowRecords(ByVal Condition As String, ByVal ParamArray Values() As Object)
        Dim Records As DataTable = FillWith("PatientDeathRecords", RecordQuery & Condition & " order by d.DeathDate", Values)
        DataGridView1.Rows.Clear()
        For Each Row As DataRow In Records.Rows
            Dim r As Integer = DataGridView1.Rows.Add()
            For Each Column As DataGridViewColumn In DataGridView1.Columns
                ' Each grid column takes the query column of the same name; grid columns without
                ' one stay empty, and query columns without a grid column are dropped.
                If Records.Columns.Contains(Column.Name) Then DataGridView1(Column.Index, r).Value = Row(Column.Name)
            Next
        Next
    End Sub

    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        ' Adding a day to To with < takes in deaths at any time on the last day.
        ShowRecords("d.DeathDate>=? and d.DeathDate<?", DTPFrom.Value.Date, DTPTo.Value.Date.AddDays(1))
    End Sub

    Private Sub ButtonSearch_Click(sender As Object, e As EventArgs) Handles ButtonSearch.Click
        ' Matches within the patient ID, patient name or admission registration number; empty text
        ' gives "%%".
        ShowRecords("(d.PatientID like ? or p.PatientName like ? or d.AdmissionRegNo like ?)", "%" & TextBoxSearchValue.Text & "%", "%" & TextBoxSearchValue.Text & "%", "%" & TextBoxSearchValue.Text & "%")
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' Same filter as the case list: an upper-cased Like match of "*text*" on the column last
        ' clicked.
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
        If e.ColumnIndex <> -1 Then col = e.ColumnIndex
    End Sub

    ''' <summary>A listed record is opened on the form: its track, then its saved death details.</summary>
    Private Sub OpenRecord(ByVal RowIndex As Integer)
        If RowIndex < 0 Then Exit Sub
        Dim PatientID As String = DataGridView1("PatientID", RowIndex).Value & ""
        ' The track number is set first; clearing the ID before setting it makes TextChanged fire
        ' even for the ID already shown, so the saved record is read again after the track number
        ' changes.
        TextBoxTrackNumber.Text = DataGridView1("AdmissionRegNo", RowIndex).Value & ""
        TextBoxPatientIDDeath.Text = ""
        TextBoxPatientIDDeath.Text = PatientID
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' Any content click in a row opens it, as does its row header.
        OpenRecord(e.RowIndex)
    End Sub

    Private Sub DataGridView1_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick
        OpenRecord(e.RowIndex)
    End Sub

    Private Sub ButtonUpdatePatientInfo_Click(sender As Object, e As EventArgs) Handles ButtonUpdatePatientInfo.Click
        If TextBoxPatientId.Text = "" Then Exit Sub
        If MessageBox.Show("Do you want to update patient info?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Try
            Conn.Open()
            ' Besides the case form's fields, this also writes the birth date, the father's name
            ' and the union.
            ExecuteWith("Update Patient set PatientName=?, PatientAddressLine1=?, PatientCity=?, PatientPhone2=?, PatientSex=?, PatientBirthDate=?, PatientFather=?, PatientPoliceStation=?, NID=?, PatientUnion=? where PatientID=?", TextBoxPatientName.Text, TextBoxPatientAddress.Text, ComboBoxDistrict.Text, TextBoxMobile.Text, ComboBoxSex.Text, DateTimePickerBirthDate.Value.Date, TextBoxPatientFather.Text, ComboBoxPoliceStation.Text, TextBoxNID.Text, ComboBoxPatientUnion.Text, TextBoxPatientId.Text)
            MessageBox.Show("Patient info updated.", belnelor)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        Finally
            Conn.Close()
        End Try
    End Sub

    ''' <summary>Certificate and form show the patient's saved record; the record report lists the period's deaths.</summary>
    Private Sub PrintDeath(ByVal ReportFile As String, ByVal Condition As String, ByVal ParamArray Values() As Object)
        ' Uses RecordQuery, so the report gets the list's columns; no rows gives a message and no
        ' report.
        Dim Rows As DataTable = FillWith("PatientDeathReport", RecordQuery & Condition & " order by d.DeathDate", Values)
        If Rows.Rows.Count = 0 Then
            MessageBox.Show("No death record found", belnelor)
            Exit Sub
        End If
        ' ShowReport adds CompanyTitle and UserName; "PadPrint" and the check box state go in as a
        ' name and value pair.
        ShowReport(ReportFile, Rows, Me, "PadPrint", CheckBoxPadPrint.Checked)
    End Sub

    Private Sub ButtonDeathCertificate_Click(sender As Object, e As EventArgs) Handles ButtonDeathCertificate.Click
        ' Certificate and form use only the record of the ID in the death ID box.
        PrintDeath("CrystalReportPMSPatientDeathCertificate", "d.PatientID=?", TextBoxPatientIDDeath.Text)
    End Sub

    Private Sub ButtonDeathForm_Click(sender As Object, e As EventArgs) Handles ButtonDeathForm.Click
        PrintDeath("CrystalReportPMSPatientDeathForm", "d.PatientID=?", TextBoxPatientIDDeath.Text)
    End Sub

    Private Sub ButtonDeathRecord_Click(sender As Object, e As EventArgs) Handles ButtonDeathRecord.Click
        ' Covers deaths from the From date to the end of the To date.
        PrintDeath("CrystalReportPMSPatientDeathRecord", "d.DeathDate>=? and d.DeathDate<?", DTPFrom.Value.Date, DTPTo.Value.Date.AddDays(1))
    End Sub
End Class
