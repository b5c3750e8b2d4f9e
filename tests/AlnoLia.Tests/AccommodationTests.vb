Imports System.Reflection

''' <summary>
''' Hospital IPD (PMS_AccommodationPayment): an accommodation payment is taken for an admitted
''' patient. Its Load runs no licence check, so the form is shown as Main's tree opens it.
''' </summary>
Public Class AccommodationTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub APaymentIsTakenForAnAdmittedPatient()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into Patient (PatientId, PatientName, PatientPhone2) values ('26000007', 'Karim Uddin', '01811000000')")
        TestDatabase.Scalar("insert into Registration (TrackNumber, PatientID, Ward, Bed, EntryBy) values ('26000009', '26000007', 'General Ward', 'B-12', 'admin')")
        TestDatabase.Scalar("insert into AccommodationAllocation (TrackNumber, AdmitFor, Unit) values ('26000009', 'Fever', 'Medicine')")
        TestDatabase.Scalar("insert into PatientManagementCharges (ItemStatus, ItemChargeType, ItemName) values (1, 'Admission', 'Bed Charge')")
        TestDatabase.Scalar("insert into PatientPaymentOption (PaymentType, IsActive) values ('Cash', 1)")
        TestDatabase.Scalar("insert into AccommodationPaymentMaster (TrackNumber, EntryBy, EntryOn, AccommodationFrom, TotalPayment) values ('26000009', 'admin', datetime('now', 'localtime', '-1 day'), 'Bed Charge', 1000)")
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_AccommodationPayment
            form.Show()
            Part(Of TextBox)(form, "TextBoxTrackNumber").Text = "26000009"
            Assert.Equal("26000007 Karim Uddin General Ward B-12 1000", String.Join(" ", {"TextBoxPatientId", "TextBoxPatientName", "TextBoxWard", "TextBoxBed", "TextBoxTotalPaid"}.Select(Function(n) Part(Of TextBox)(form, n).Text)))
            Part(Of ComboBox)(form, "ComboBoxAccommodationFrom").SelectedIndex = 0
            Part(Of TextBox)(form, "TextBoxPayment").Text = "2500"
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Do you want to save?", "Saved"}, prompts.Messages.ToArray())
            Assert.Equal("3500", Part(Of TextBox)(form, "TextBoxTotalPaid").Text)
            Dim records As DataGridView = Part(Of DataGridView)(form, "DataGridView3")
            Assert.Equal("26000009 Karim Uddin 2500", records("dgvTrackNumber", 0).Value & " " & records("PatientName", 0).Value & " " & records("dgvTotalPayment", 0).Value)
        End Using
        Assert.Equal("26000009 Bed Charge 2500 admin Bed Charge " & Now.ToString("yyyy-MM-dd"), TestDatabase.Scalar("select TrackNumber || ' ' || AccommodationFrom || ' ' || Amount || ' ' || ReceivedBy || ' ' || ChargeItem || ' ' || date(ReceivedOn) from AccommodationPayment"))
        Assert.Equal("2 3500 Cash", TestDatabase.Scalar("select count(*) || ' ' || sum(TotalPayment) || ' ' || max(PaymentType) from AccommodationPaymentMaster where TrackNumber = '26000009'"))
        Assert.Equal(1L, TestDatabase.Scalar("select count(*) from AccommodationPayment p inner join AccommodationPaymentMaster m on p.TrackNumber = m.TrackNumber and p.AccommodationFrom = m.AccommodationFrom and p.ReceivedOn = m.EntryOn"))
    End Sub
End Class
