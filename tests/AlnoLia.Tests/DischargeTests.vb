Imports System.Reflection

''' <summary>
''' Hospital IPD (PatientDischarge): an admitted patient is discharged. Its Load runs no licence
''' check, so the form is shown as Main's tree opens it.
''' </summary>
Public Class DischargeTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub AnAdmittedPatientIsDischarged()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into Patient (PatientId, PatientName, PatientAddressLine1, PatientCity, PatientBirthDate, PatientSex, PatientPhone2) values ('26000007', 'Karim Uddin', 'Mirpur', 'Dhaka', '1990-01-01', 'Male', '01811000000')")
        TestDatabase.Scalar("insert into Registration (TrackNumber, PatientID, Ward, Bed, EntryBy, EntryOn) values ('26000009', '26000007', 'General Ward', 'B-12', 'admin', '2026-01-10 09:30:00')")
        TestDatabase.Scalar("insert into AccommodationAllocation (TrackNumber, AdmitFor, Unit) values ('26000009', 'Fever', 'Medicine')")
        Using prompts As New Prompts(DialogResult.Yes), form As New PatientDischarge
            form.Show()
            Part(Of TextBox)(form, "TextBoxTrackNumber").Text = "26000009"
            Assert.Equal("26000007 Karim Uddin Fever", Part(Of TextBox)(form, "TextBoxPatientId").Text & " " & Part(Of TextBox)(form, "TextBoxPatientName").Text & " " & Part(Of ComboBox)(form, "ComboBoxPatientAdmitFor").Text)
            Part(Of DateTimePicker)(form, "DateTimePickerPatientDischargeDate").Value = #1/15/2026#
            Part(Of DateTimePicker)(form, "DateTimePickerPatientDischargeTime").Value = #1/15/2026 11:00:00 AM#
            Part(Of RichTextBox)(form, "RichTextBoxDiagnosis").Text = "Typhoid fever#A01.0"
            Part(Of RichTextBox)(form, "RichTextBoxCaseSummary").Text = "Recovered"
            Part(Of TextBox)(form, "TextBoxDischarge_BP").Text = "120/80"
            Part(Of DataGridView)(form, "DataGridViewDoctorAdvice").Rows.Add("X", "Rest for a week")
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Do you want to save?", "Saved"}, prompts.Messages.ToArray())
            Dim records As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            Assert.Equal(1, records.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            Assert.Equal("26000009 Recovered Rest for a week", records("TrackNumber", 0).Value & " " & records("CaseSummary", 0).Value & " " & records("Advice1", 0).Value)
            Assert.Equal(1, Part(Of DataGridView)(form, "DataGridViewDoctorAdvice").Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        End Using
        Assert.Equal("26000009 2026-01-15 11:00 2026-01-10 09:30 Typhoid fever#A01.0 Fever 120/80 Rest for a week admin", TestDatabase.Scalar("select TrackNumber || ' ' || strftime('%Y-%m-%d %H:%M', DischargeTime) || ' ' || strftime('%Y-%m-%d %H:%M', AdmissionTime) || ' ' || Diagnosis || ' ' || AdmitFor || ' ' || Discharge_BP || ' ' || Advice || ' ' || EntryBy from PatientDischarge"))
    End Sub
End Class
