Imports System.Reflection

''' <summary>
''' Hospital IPD (PatientDischarge): an admitted patient is discharged. Its Load runs no licence
''' check, so the form is shown as Main's tree opens it.
''' </summary>
Public Class DischargeTests
    ''' <summary>
    ''' Reads a control by property name, public or non-public, and casts it. An unknown name or a
    ''' wrong type throws and fails the test.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub AnAdmittedPatientIsDischarged()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into Patient (PatientId, PatientName, PatientAddressLine1, PatientCity, PatientBirthDate, PatientSex, PatientPhone2) values ('26000007', 'Karim Uddin', 'Mirpur', 'Dhaka', '1990-01-01', 'Male', '01811000000')")
        ' The admission row, whose EntryOn becomes the AdmissionTime saved with the discharge.
        TestDatabase.Scalar("insert into Registration (TrackNumber, PatientID, Ward, Bed, EntryBy, EntryOn) values ('26000009', '26000007', 'General Ward', 'B-12', 'admin', '2026-01-10 09:30:00')")
        ' The Fever admit reason comes from this allocation row, not from Registration.
        TestDatabase.Scalar("insert into AccommodationAllocation (TrackNumber, AdmitFor, Unit) values ('26000009', 'Fever', 'Medicine')")
        ' A lab test during the stay; a result without a test title comes first and is not shown.
        TestDatabase.Scalar("insert into Registration (TrackNumber, PatientID, AdmissionTrackNumber, EntryOn) values ('26000011', '26000007', '26000009', '2026-01-11 08:00:00');" &
            "insert into TestSetup (TEST_CODE, TEST_TITLE, TEST_TYPE) values ('T1', '', 'Blood'), ('T2', 'Hemoglobin', 'Blood'); insert into TestResult (TrackNumber, TestCode, EstimatedValue) values ('26000011', 'T1', '1'), ('26000011', 'T2', '13.5')")
        Using prompts As New Prompts(DialogResult.Yes), form As New PatientDischarge
            form.Show()
            ' Setting the track number alone loads the patient, the admit reason and the lab
            ' results, with no button pressed.
            Part(Of TextBox)(form, "TextBoxTrackNumber").Text = "26000009"
            Assert.Equal("26000007 Karim Uddin Fever", Part(Of TextBox)(form, "TextBoxPatientId").Text & " " & Part(Of TextBox)(form, "TextBoxPatientName").Text & " " & Part(Of ComboBox)(form, "ComboBoxPatientAdmitFor").Text)
            ' Only the titled Hemoglobin result, 13.5, sits in the first row, and the result whose
            ' test has an empty title is left out.
            Assert.Equal("36 Hemoglobin 13.5", Part(Of ComboBox)(form, "ComboBoxPatientAgeYear").Text & " " & Part(Of DataGridView)(form, "DataGridViewPathologyTest")("PathologyTestTitle", 0).Value & " " & Part(Of DataGridView)(form, "DataGridViewPathologyTest")("TestResult", 0).Value)
            Part(Of DateTimePicker)(form, "DateTimePickerPatientDischargeDate").Value = #1/15/2026#
            ' Date and time come from two pickers but are saved as one value, as the strftime
            ' check below shows.
            Part(Of DateTimePicker)(form, "DateTimePickerPatientDischargeTime").Value = #1/15/2026 11:00:00 AM#
            ' The '#' between diagnosis name and code is stored as typed.
            Part(Of RichTextBox)(form, "RichTextBoxDiagnosis").Text = "Typhoid fever#A01.0"
            Part(Of RichTextBox)(form, "RichTextBoxCaseSummary").Text = "Recovered"
            Part(Of TextBox)(form, "TextBoxDischarge_BP").Text = "120/80"
            ' The row gets "X" in its first cell and the advice text in its second, and only the
            ' text reaches the saved Advice.
            Part(Of DataGridView)(form, "DataGridViewDoctorAdvice").Rows.Add("X", "Rest for a week")
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Do you want to save?", "Saved"}, prompts.Messages.ToArray())
            Dim records As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' Skips the grid's new-row placeholder so only real records count, and exactly one is
            ' listed.
            Assert.Equal(1, records.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            Assert.Equal("26000009 Recovered Rest for a week", records("TrackNumber", 0).Value & " " & records("CaseSummary", 0).Value & " " & records("Advice1", 0).Value)
            ' The advice grid still holds its one line after saving, neither cleared nor doubled.
            Assert.Equal(1, Part(Of DataGridView)(form, "DataGridViewDoctorAdvice").Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        End Using
        ' strftime trims both times to minutes, and the admit reason, admission time and entry
        ' user come from the rows set up above.
        Assert.Equal("26000009 2026-01-15 11:00 2026-01-10 09:30 Typhoid fever#A01.0 Fever 120/80 Rest for a week admin", TestDatabase.Scalar("select TrackNumber || ' ' || strftime('%Y-%m-%d %H:%M', DischargeTime) || ' ' || strftime('%Y-%m-%d %H:%M', AdmissionTime) || ' ' || Diagnosis || ' ' || AdmitFor || ' ' || Discharge_BP || ' ' || Advice || ' ' || EntryBy from PatientDischarge"))
    End Sub
    ''' <summary>The report last opened in a Report form, which the test then closes.</summary>
    Friend Shared Function LastReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' Application.OpenForms keeps forms in the order they opened, so Last() is the viewer most
        ' recently opened.
        Dim shown As Report = Application.OpenForms.OfType(Of Report)().Last()
        ' ReportSource is typed as Object, so it is cast to ReportDocument to reach its name and
        ' tables.
        Dim document = DirectCast(Part(Of Object)(shown, "CrystalReportViewer1").ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
        ' Every Report window is closed, not just the one read, so the next call's Last() can only
        ' find a newly opened one.
        Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        ' The document is still read by the caller after its viewer has closed.
        Return document
    End Function

    <Fact>
    Public Sub ADischargeIsWrittenFromATemplateUpdatedAndPrinted()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into Patient (PatientId, PatientName, PatientAddressLine1, PatientCity, PatientBirthDate, PatientSex, PatientPhone2) values ('26000007', 'Karim Uddin', 'Mirpur', 'Dhaka', '1990-01-01', 'Male', '01811000000')")
        ' This registration has no ward and no allocation row.
        TestDatabase.Scalar("insert into Registration (TrackNumber, PatientID, EntryBy, EntryOn) values ('26000009', '26000007', 'admin', '2026-01-10 09:30:00')")
        ' Napa's dose 1+1+1 and route Oral are taken from this row when the medicine is added.
        TestDatabase.Scalar("insert into Medicine (MedicineName, GenericName, MedicineType, Dose, Route, Active) values ('Napa', 'Paracetamol', 'Tab', '1+1+1', 'Oral', 1)")
        TestDatabase.Scalar("insert into AlnoLiaItemValues (ItemName, ItemValue) values ('DoctorAdvice', 'Rest'), ('DoctorAdvice', 'Drink water'), ('Diagnosis', 'Typhoid fever#A01.0')")
        Using prompts As New Prompts(DialogResult.Yes), form As New PatientDischarge
            form.Show()
            Part(Of TextBox)(form, "TextBoxTrackNumber").Text = "26000009"
            Part(Of ComboBox)(form, "ComboBoxDiagnosisName").Text = "Typhoid fever#A01.0"
            ' The diagnosis text is split at '#' into name and code, as the grid check below
            ' shows.
            Part(Of Button)(form, "ButtonDiagnosis").PerformClick()
            ' The medicine is picked in the form "name (generic)".
            Part(Of ComboBox)(form, "ComboBoxMedicine").Text = "Napa (Paracetamol)"
            Part(Of ComboBox)(form, "ComboBoxPrescribedDuration").Text = "5 days"
            Part(Of Button)(form, "ButtonAddMedicine").PerformClick()
            ' Each setting of the advice text adds a row, so these two lines make two rows: Rest,
            ' then Drink water.
            Part(Of ComboBox)(form, "ComboBoxDoctorAdvice").Text = "Rest"
            Part(Of ComboBox)(form, "ComboBoxDoctorAdvice").Text = "Drink water"
            Dim advice As DataGridView = Part(Of DataGridView)(form, "DataGridViewDoctorAdvice")
            advice.CurrentCell = advice("Advice", 1)
            ' With row 1 current, Drink water moves above Rest, and that order is the one saved in
            ' Advice.
            Part(Of Button)(form, "ButtonAdviceRowUp").PerformClick()
            Part(Of ComboBox)(form, "ComboBoxTemplate").Text = "Typhoid"
            Part(Of Button)(form, "ButtonSaveTemplate").PerformClick()
            ' After clearing, the same track number and template ID bring back the diagnosis,
            ' medicine and advice from the template.
            Part(Of Button)(form, "ButtonClearForm").PerformClick()
            Part(Of TextBox)(form, "TextBoxTrackNumber").Text = "26000009"
            Part(Of TextBox)(form, "TextBoxTemplateID").Text = "Typhoid"
            Assert.Equal("Typhoid fever A01.0 Napa 1+1+1 5 days", Part(Of DataGridView)(form, "DataGridViewDiagnosis")("DiagnosisName", 0).Value & " " & Part(Of DataGridView)(form, "DataGridViewDiagnosis")("DiagnosisCode", 0).Value & " " & Part(Of DataGridView)(form, "DataGridViewDoctorPrescription")("MedicineName", 0).Value & " " & Part(Of DataGridView)(form, "DataGridViewDoctorPrescription")("MedicineDose", 0).Value & " " & Part(Of DataGridView)(form, "DataGridViewDoctorPrescription")("MedicineDuration", 0).Value)
            ' This first save inserts the discharge row that the update then rewrites.
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Part(Of RichTextBox)(form, "RichTextBoxCaseSummary").Text = "Recovered"
            Part(Of Button)(form, "ButtonUpdate").PerformClick()
            ' The certificate report shows the patient name and the updated case summary.
            Part(Of Button)(form, "ButtonDischargeCertificate").PerformClick()
            Dim certificate = LastReport()
            Assert.Equal("CrystalReportPMSPatientDischargeCertificate2 Karim Uddin Recovered", certificate.Name & " " & certificate.Tables(0).Rows(0)("PatientName") & " " & certificate.Tables(0).Rows(0)("CaseSummary"))
            Part(Of Button)(form, "ButtonDischargeForm").PerformClick()
            Assert.Equal("CrystalReportPMSPatientDischarge", LastReport().Name)
            Application.DoEvents()
            ' Template, save and update each show a confirmation, answered Yes, followed by their
            ' notice.
            Assert.Equal({"Do you want to save the template?", "Template saved", "Do you want to save?", "Saved", "Do you want to update?", "Updated"}, prompts.Messages.ToArray())
        End Using
        ' Treatment is one ;-separated line holding type, name, dose, route, an empty field,
        ' duration and generic, and Advice lists Drink water before Rest.
        Assert.Equal("Typhoid fever#A01.0|Tab;Napa;1+1+1;Oral;;5 days;Paracetamol|Drink water# Rest|Recovered", TestDatabase.Scalar("select Diagnosis || '|' || Treatment || '|' || Advice || '|' || CaseSummary from PatientDischarge"))
        ' The update changed the saved row rather than adding a second one.
        Assert.Equal(1L, TestDatabase.Scalar("select count(*) from PatientDischarge"))
    End Sub
End Class
