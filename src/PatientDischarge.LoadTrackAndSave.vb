' Loads an admitted patient's details into the discharge form by track number, saves a discharge
' record and shows it again. Typing a track number clears the form, then fills the patient,
' admission and age fields from GetSingleData lookups and a Patient query, and calls
' ShowPatientDischargeRecords. Only when that finds no saved record are the latest pathology
' results and CT/MRI reports pulled from the registrations linked to this admission. Saving
' flattens the advice and prescription grids into '#'-separated text, inserts a PatientDischarge
' row and reloads it. All methods share the form-level SqlText, cmd, da, ds and Conn, so each
' query builds a new cmd before it runs.
Imports ClassLibraryMicrosoftVisualStudio
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PatientDischarge
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every keystroke, so each edit of the track number reloads the whole form from the
    ''' database.
    ''' </summary>
    Private Sub TextBoxTrackNumber_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTrackNumber.TextChanged
        ' Clearing first keeps one patient's data from staying on screen while another track
        ' number is typed.
        ClearAll()

        ' Track numbers shorter than eight characters run no lookup, so partial input leaves an
        ' empty form.
        If Len(TextBoxTrackNumber.Text) < 8 Then
            TextBoxPatientId.Text = ""
            Exit Sub
        End If

        ' Doubles each single quote so the text can sit inside the quoted SQL literals built
        ' below.
        Dim TrackNumberText As String = Replace(TextBoxTrackNumber.Text, "'", "''")
        TextBoxPatientId.Text = RegisterMicrosoftVisualStudio.GetSingleData("Registration", "PatientID", "Select PatientID From Registration Where TrackNumber='" & TrackNumberText & "'")
        ' The Patient row is found through Registration, so the query returns no row when the
        ' track number is not registered.
        SqlText = "Select PatientId,PatientName, PatientAddressLine1, PatientCity, PatientBirthDate,PatientSex,PatientPhone2,EntryOn from Patient where PatientID = (Select PatientID from Registration where TrackNumber='" & TrackNumberText & "')"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' Fill adds rows to an existing table, so the table is cleared first to keep only this
        ' track's patient.
        If Not ds.Tables("PatientInformation") Is Nothing Then
            ds.Tables("PatientInformation").Clear()
        End If
        da.Fill(ds, "PatientInformation")
        If ds.Tables("PatientInformation").Rows.Count > 0 Then
            ' The registration's EntryOn serves as the admission date and time and as the end date
            ' for the age calculation below.
            trackDate = GetSingleData("Registration", "EntryOn", "Select top 1 EntryOn from Registration where TrackNumber='" & TrackNumberText & "'")

            DateTimePickerAdmissionDate.Value = trackDate
            DateTimePickerAdmissionTime.Value = trackDate
            ' AdmitUnder holds a doctor code, so the combo box gets the matching DOCTOR_NAME from
            ' DoctorSetup.
            ComboBoxPatientAdmitFor.Text = GetSingleData("AccommodationAllocation", "AdmitFor", "select top 1 AdmitFor from AccommodationAllocation where TrackNumber='" & TrackNumberText & "'")
            ComboBoxAdmitUnder.Text = GetSingleData("DoctorSetup", "DOCTOR_NAME", "select DOCTOR_NAME from DoctorSetup Where DOCTOR_CODE =(select top 1 AdmitUnder from AccommodationAllocation where TrackNumber='" & TrackNumberText & "')")
            With ds.Tables("PatientInformation").Rows(0)
                TextBoxPatientId.Text = .Item("PatientId")
                TextBoxPatientName.Text = .Item("PatientName")
                ' Removes the literal "Ward: Bed: Cabin:" text from the stored address before it
                ' is shown.
                TextBoxPatientAddress.Text = .Item("PatientAddressLine1").ToString.Replace("Ward: Bed: Cabin:", "")
                TextBoxPatientCity.Text = .Item("PatientCity").ToString

                ' With no birth date, today's date is passed, so the age runs from today to the
                ' admission date.
                Dim AgeArray As String = GetSingleData("YMD", "YMD", "select dbo.getYearMonthDayV3('" & IIf(IsDBNull(.Item("PatientBirthDate")), Now.Date, .Item("PatientBirthDate")) & "','" & trackDate.Date & "') as YMD")
                ' Reads a fixed layout: three year characters, then two for months, then two for
                ' days. For "0320512" the year is "032", which loses its leading zero to become
                ' "32", the month is "05" and the day is "12".
                ComboBoxPatientAgeYear.Text = IIf(Strings.Left(Mid(AgeArray, 1, 3), 1) = "0", Strings.Right(Mid(AgeArray, 1, 3), 2), Mid(AgeArray, 1, 3))
                ComboBoxPatientAgeMonth.Text = Mid(AgeArray, 4, 2)
                ComboBoxPatientAgeDay.Text = Mid(AgeArray, 6, 2)
                ComboBoxSex.Text = .Item("PatientSex").ToString
                TextBoxMobile.Text = .Item("PatientPhone2").ToString

            End With
            ' Loads any saved discharge record into DataGridView1 and the form; the branch below
            ' depends on whether that grid has rows.
            ShowPatientDischargeRecords()
            '---------- Section For Pathology Test ----------
            If DataGridView1.Rows.Count > 0 Then
            Else
                DataGridViewPathologyTest.Rows.Clear()
                ' Takes results only from the newest (highest TrackNumber) registration linked to
                ' this admission through AdmissionTrackNumber. Imaging test types are left out
                ' because their reports go to the CT and MRI boxes.
                SqlText = "select * from (select TrackNumber, TestCode, TEST_TITLE, EstimatedValue  from TestResult r inner join Testsetup t on r.TestCode=t.TEST_CODE Where TrackNumber in (select TrackNumber from Registration Where AdmissionTrackNumber='" & TrackNumberText & "') and ltrim(rtrim(TEST_TYPE)) not in ('X-Ray','CT Scan','MRI','Ultrasonogram')) t Where TrackNumber=(select top 1 TrackNumber from TestResult r inner join Testsetup t on r.TestCode=t.TEST_CODE Where TrackNumber in (select TrackNumber from Registration Where AdmissionTrackNumber='" & TrackNumberText & "') and ltrim(rtrim(TEST_TYPE)) not in ('X-Ray','CT Scan','MRI','Ultrasonogram') order by TrackNumber desc)"
                cmd = New OleDb.OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd
                If Not ds.Tables("TrackTestResult") Is Nothing Then
                    ds.Tables("TrackTestResult").Clear()
                End If
                da.Fill(ds, "TrackTestResult")
                For i As Integer = 0 To ds.Tables("TrackTestResult").Rows.Count - 1
                    ' Rows with an empty test title are skipped; each added row gets "X" in its
                    ' remove column.
                    If ds.Tables("TrackTestResult").Rows(i)("TEST_TITLE") <> "" Then
                        Dim n As Integer = DataGridViewPathologyTest.Rows.Add()
                        DataGridViewPathologyTest("dgvColRemoveInvestigation", n).Value = "X"
                        DataGridViewPathologyTest("PathologyTestTitle", n).Value = ds.Tables("TrackTestResult").Rows(i)("TEST_TITLE")
                        DataGridViewPathologyTest("TestResult", n).Value = ds.Tables("TrackTestResult").Rows(i)("EstimatedValue")
                    End If
                Next
                ' Takes the newest CT Scan report among the linked registrations and loads it as
                ' RTF. The MRI line below does the same for MRI reports.
                RichTextBoxCTScanReport.Rtf = GetSingleData("GeneratedReports", "PF_Comments", "select top 1 PF_Comments from GeneratedReports where TrackNumber in (select TrackNumber from Registration Where AdmissionTrackNumber='" & TrackNumberText & "') and ReportCode = (Select Code from TestReports Where Name='CT Scan Report') order by TrackNumber desc")
                RichTextBoxMRIReport.Rtf = GetSingleData("GeneratedReports", "PF_Comments", "select top 1 PF_Comments from GeneratedReports where TrackNumber in (select TrackNumber from Registration Where AdmissionTrackNumber='" & TrackNumberText & "') and ReportCode = (Select Code from TestReports Where Name='MRI Report') order by TrackNumber desc")
            End If

            ' Diagnosis text here comes only from a saved record, since ClearAll emptied it. Each
            ' line of the form name#code becomes a grid row.
            Dim arrDiagnosis As String() = RichTextBoxDiagnosis.Text.Split(vbLf)
            DataGridViewDiagnosis.Rows.Clear()
            For x As Integer = 0 To arrDiagnosis.Length - 1
                ' Needs a '#' and a non-empty name before it. For "Fever#R50" the name is "Fever"
                ' and the code is "R50".
                If InStr(arrDiagnosis(x), "#") > 0 And arrDiagnosis(x).Split("#")(0) <> "" Then
                    Dim n As Integer = DataGridViewDiagnosis.Rows.Add()
                    DataGridViewDiagnosis("dgvColRemoveDiagnosis", n).Value = "X"
                    DataGridViewDiagnosis("DiagnosisName", n).Value = arrDiagnosis(x).Split("#")(0)
                    DataGridViewDiagnosis("DiagnosisCode", n).Value = arrDiagnosis(x).Split("#")(1)
                End If
            Next
        Else
            TextBoxPatientId.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Resets the form to blanks, except the age fields, which go to 30 years, 00 months and 00
    ''' days.
    ''' </summary>
    Private Sub ClearAll()
        TextBoxPatientId.Text = ""
        TextBoxPatientName.Text = ""
        TextBoxPatientAddress.Text = ""
        TextBoxPatientCity.Text = ""
        ComboBoxPatientAgeYear.Text = "30"
        ComboBoxPatientAgeMonth.Text = "00"
        ComboBoxPatientAgeDay.Text = "00"
        ComboBoxSex.Text = ""
        TextBoxMobile.Text = ""

        ComboBoxAdmitUnder.Text = ""
        ComboBoxPatientAdmitFor.Text = ""

        RichTextBoxDiagnosis.Text = ""
        ComboBoxPhysician.Text = ""
        RichTextBoxCaseSummary.Text = ""
        RichTextBoxOperationNote.Text = ""
        RichTextBoxRemarks.Text = ""
        ComboBoxNextFollowup.Text = ""
        ComboBoxMedicalOfficer.Text = ""
        ComboBoxDiagnosisName.Text = ""

        DataGridViewPathologyTest.Rows.Clear()

        DataGridViewDoctorPrescription.Rows.Clear()
        DataGridViewDoctorAdvice.Rows.Clear()
        DataGridViewDiagnosis.Rows.Clear()

        TextBoxAdmission_GCS.Text = ""
        TextBoxAdmission_BP.Text = ""
        TextBoxDischarge_GCS.Text = ""
        TextBoxDischarge_BP.Text = ""

        RichTextBoxCTScanReport.Text = ""
        RichTextBoxMRIReport.Text = ""

    End Sub

    ''' <summary>
    ''' Joins the non-empty advice cells, each with a "# " prefix. For "Rest" and "Diet" this builds
    ''' "# Rest# Diet".
    ''' </summary>
    Private Function GetAdviceList() As String
        Dim AdviceList As String = ""
        For i As Integer = 0 To DataGridViewDoctorAdvice.Rows.Count - 1
            If DataGridViewDoctorAdvice("Advice", i).Value <> "" Then
                AdviceList = AdviceList & "# " & DataGridViewDoctorAdvice("Advice", i).Value
            End If
        Next
        ' Mid from position 3 drops the first "# ", giving "Rest# Diet"; with no advice it returns
        ' "".
        Return Mid(AdviceList, 3)
    End Function

    ''' <summary>
    ''' Writes each prescription row as seven fields joined by ';', with any ';' inside a field
    ''' removed, so ShowPatientDischargeRecords can split them back apart.
    ''' </summary>
    Private Function GetTreatmentList() As String
        Dim Treatement As String = ""
        For i As Integer = 0 To DataGridViewDoctorPrescription.Rows.Count - 1
            ' Calls ToString on every cell, so SetDatagridvalue must have replaced Nothing cells
            ' with "" before this runs.
            Treatement &= "# " & DataGridViewDoctorPrescription("MedicineType", i).Value.ToString.Replace(";", "") & ";" &
                                    DataGridViewDoctorPrescription("MedicineName", i).Value.ToString.Replace(";", "") & ";" &
                                    DataGridViewDoctorPrescription("MedicineDose", i).Value.ToString.Replace(";", "") & ";" &
                                   DataGridViewDoctorPrescription("MedicineRoute", i).Value.ToString.Replace(";", "") & ";" &
                                   DataGridViewDoctorPrescription("MedicineGuidance", i).Value.ToString.Replace(";", "") & ";" &
                                   DataGridViewDoctorPrescription("MedicineDuration", i).Value.ToString.Replace(";", "") & ";" &
                                   DataGridViewDoctorPrescription("GenericName", i).Value.ToString.Replace(";", "")
        Next
        ' Drops the "# " in front of the first row, as in GetAdviceList.
        Return Mid(Treatement, 3)
    End Function

    ''' <summary>
    ''' Sets every cell whose Value is Nothing to "", so the list builders can compare and convert
    ''' cell values.
    ''' </summary>
    Private Sub SetDatagridvalue(ByRef dgv As DataGridView)
        For rowIndex As Integer = 0 To dgv.Rows.Count - 1
            For colIndex As Integer = 0 To dgv.Columns.Count - 1
                If IsNothing(dgv(colIndex, rowIndex).Value) Then
                    dgv(colIndex, rowIndex).Value = ""
                End If
            Next
        Next
    End Sub


    ''' <summary>
    ''' Saves the discharge record of the track with the columns ShowPatientDischargeRecords reads
    ''' back: advice and treatment in the layouts GetAdviceList and GetTreatmentList write.
    ''' </summary>
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        ' An empty patient ID means the track number matched no registered patient, so there is
        ' nothing to save.
        If TextBoxPatientId.Text = "" Then
            MessageBox.Show("Enter an admitted patient's track number", belnelor)
            Exit Sub
        End If
        If MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' Must run before GetAdviceList and GetTreatmentList build their text.
        SetDatagridvalue(DataGridViewDoctorAdvice)
        SetDatagridvalue(DataGridViewDoctorPrescription)
        Try
            ' Opened here and closed in Finally, which also runs when the Catch branch exits
            ' early.
            Conn.Open()
            ' Each save inserts a new row, so one track number can end up with several discharge
            ' records.
            SqlText = "insert into PatientDischarge (DischargeTime, TrackNumber, AdmissionTime, Diagnosis, Physician, Treatment, CaseSummary, OperationNote, Advice, Remarks, EntryBy, AdmitUnder, AdmitFor, Followup, MedicalOfficer, Admission_GCS, Admission_BP, Discharge_GCS, Discharge_BP, CTScanReport, MRIReport, EventTime, Department) values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            ' OLE DB '?' markers are matched by position, so these 23 values must stay in the same
            ' order as the 23 columns above. Each date picker gives its date part and the paired
            ' time picker gives the time of day.
            For Each Value As Object In New Object() {DateTimePickerPatientDischargeDate.Value.Date + DateTimePickerPatientDischargeTime.Value.TimeOfDay, TextBoxTrackNumber.Text, DateTimePickerAdmissionDate.Value.Date + DateTimePickerAdmissionTime.Value.TimeOfDay, RichTextBoxDiagnosis.Text, ComboBoxPhysician.Text, GetTreatmentList(), RichTextBoxCaseSummary.Text, RichTextBoxOperationNote.Text, GetAdviceList(), RichTextBoxRemarks.Text, UserName, ComboBoxAdmitUnder.Text, ComboBoxPatientAdmitFor.Text, ComboBoxNextFollowup.Text, ComboBoxMedicalOfficer.Text, TextBoxAdmission_GCS.Text, TextBoxAdmission_BP.Text, TextBoxDischarge_GCS.Text, TextBoxDischarge_BP.Text, RichTextBoxCTScanReport.Text, RichTextBoxMRIReport.Text, DateTimePickerEventDate.Value.Date + DateTimePickerEventTime.Value.TimeOfDay, ComboBoxDepartment.Text}
                cmd.Parameters.AddWithValue("?", Value)
            Next
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            Exit Sub
        Finally
            Conn.Close()
        End Try
        ' Reached only when the insert succeeded; the reload then shows the new record in the
        ' grid.
        MessageBox.Show("Saved", belnelor)
        ShowPatientDischargeRecords()
    End Sub

    ''' <summary>
    ''' Lists the saved discharge record of the track in DataGridView1 and loads it back into the
    ''' form: advice and treatment in the layouts GetAdviceList and GetTreatmentList write. With no
    ''' record the grid stays empty.
    ''' </summary>
    Private Sub ShowPatientDischargeRecords()
        ' The aliases Advice1 and DepartmentName must match DataGridView1's column names, because
        ' cells are set by column name.
        SqlText = "select DischargeTime, TrackNumber, AdmissionTime, Diagnosis, Physician, Treatment, CaseSummary, OperationNote, Advice as Advice1, Remarks, EntryBy, AdmitUnder, AdmitFor, Followup, MedicalOfficer, Admission_GCS, Admission_BP, Discharge_GCS, Discharge_BP, CTScanReport, MRIReport, EventTime, Department as DepartmentName from PatientDischarge Where TrackNumber=?"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        ' The parameter name is not used by OLE DB; the single '?' takes this value by position.
        cmd.Parameters.AddWithValue("@TrackNumber", TextBoxTrackNumber.Text)
        da.SelectCommand = cmd
        If ds.Tables("PatientDischarge") IsNot Nothing Then ds.Tables("PatientDischarge").Clear()
        da.Fill(ds, "PatientDischarge")
        ' Lists every returned record, one grid row per record.
        DataGridView1.Rows.Clear()
        For Each Row As DataRow In ds.Tables("PatientDischarge").Rows
            Dim r As Integer = DataGridView1.Rows.Add()
            For Each Column As DataColumn In ds.Tables("PatientDischarge").Columns
                DataGridView1(Column.ColumnName, r).Value = Row(Column)
            Next
        Next
        ' With no record the form keeps the values from ClearAll and the patient lookup.
        If DataGridView1.Rows.Count = 0 Then Exit Sub
        ' Only the first returned row is loaded into the form; the query has no ORDER BY.
        With ds.Tables("PatientDischarge").Rows(0)
            ' Null dates fail IsDate, so the pickers keep their current values.
            If IsDate(.Item("DischargeTime")) Then DateTimePickerPatientDischargeDate.Value = .Item("DischargeTime") : DateTimePickerPatientDischargeTime.Value = .Item("DischargeTime")
            If IsDate(.Item("EventTime")) Then DateTimePickerEventDate.Value = .Item("EventTime") : DateTimePickerEventTime.Value = .Item("EventTime")
            ' Concatenating with "" turns a DBNull column into an empty string.
            RichTextBoxDiagnosis.Text = .Item("Diagnosis") & ""
            ComboBoxPhysician.Text = .Item("Physician") & ""
            RichTextBoxCaseSummary.Text = .Item("CaseSummary") & ""
            RichTextBoxOperationNote.Text = .Item("OperationNote") & ""
            RichTextBoxRemarks.Text = .Item("Remarks") & ""
            ComboBoxNextFollowup.Text = .Item("Followup") & ""
            ComboBoxMedicalOfficer.Text = .Item("MedicalOfficer") & ""
            TextBoxAdmission_GCS.Text = .Item("Admission_GCS") & ""
            TextBoxAdmission_BP.Text = .Item("Admission_BP") & ""
            TextBoxDischarge_GCS.Text = .Item("Discharge_GCS") & ""
            TextBoxDischarge_BP.Text = .Item("Discharge_BP") & ""
            RichTextBoxCTScanReport.Text = .Item("CTScanReport") & ""
            RichTextBoxMRIReport.Text = .Item("MRIReport") & ""
            ComboBoxDepartment.Text = .Item("DepartmentName") & ""
            DataGridViewDoctorAdvice.Rows.Clear() : DataGridViewDoctorPrescription.Rows.Clear()
            ' Splits on '#' and trims, which removes the space GetAdviceList put after each '#';
            ' blank pieces are skipped.
            For Each Advice As String In (.Item("Advice1") & "").Split("#")
                If Advice.Trim <> "" Then DataGridViewDoctorAdvice("Advice", DataGridViewDoctorAdvice.Rows.Add()).Value = Advice.Trim
            Next
            Dim MedicineColumns() As String = {"MedicineType", "MedicineName", "MedicineDose", "MedicineRoute", "MedicineGuidance", "MedicineDuration", "GenericName"}
            For Each Medicine As String In (.Item("Treatment") & "").Split("#")
                Dim Fields() As String = Medicine.Trim.Split(";")
                ' Pieces that do not split into exactly seven fields, such as an empty Treatment,
                ' add no prescription row.
                If Fields.Length <> MedicineColumns.Length Then Continue For
                Dim r As Integer = DataGridViewDoctorPrescription.Rows.Add()
                For c As Integer = 0 To Fields.Length - 1
                    DataGridViewDoctorPrescription(MedicineColumns(c), r).Value = Fields(c)
                Next
            Next
        End With
    End Sub
End Class
