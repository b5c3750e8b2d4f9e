Imports System.Reflection

''' <summary>
''' Hospital IPD (PMS_AccommodationPayment): an accommodation payment is taken for an admitted
''' patient. Its Load runs no licence check, so the form is shown as Main's tree opens it.
''' </summary>
Public Class AccommodationTests
    ''' <summary>
    ''' Reads a control from the form by its property name through reflection. A control declared
    ''' WithEvents is a property in Visual Basic, and NonPublic also reaches Friend ones. A name
    ''' that isn't there makes GetProperty return Nothing, so GetValue then throws a
    ''' NullReferenceException.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub APaymentIsTakenForAnAdmittedPatient()
        ' Fresh starts the test from a new database, so the inserts below are the only patient,
        ' admission and payment rows the form can find.
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into Patient (PatientId, PatientName, PatientPhone2) values ('26000007', 'Karim Uddin', '01811000000')")
        TestDatabase.Scalar("insert into Registration (TrackNumber, PatientID, Ward, Bed, EntryBy) values ('26000009', '26000007', 'General Ward', 'B-12', 'admin')")
        TestDatabase.Scalar("insert into AccommodationAllocation (TrackNumber, AdmitFor, Unit) values ('26000009', 'Fever', 'Medicine')")
        TestDatabase.Scalar("insert into PatientManagementCharges (ItemStatus, ItemChargeType, ItemName) values (1, 'Admission', 'Bed Charge')")
        TestDatabase.Scalar("insert into PatientPaymentOption (PaymentType, IsActive) values ('Cash', 1)")
        ' This earlier master row of 1000 is stamped a day back. It supplies the total paid shown
        ' before the new payment, and its older EntryOn keeps it out of the timestamp join at the
        ' end.
        TestDatabase.Scalar("insert into AccommodationPaymentMaster (TrackNumber, EntryBy, EntryOn, AccommodationFrom, TotalPayment) values ('26000009', 'admin', datetime('now', 'localtime', '-1 day'), 'Bed Charge', 1000)")
        ' Prompts is given Yes, so the save confirmation is accepted, and it records each message
        ' text for the check below. Using disposes the form before the database is queried.
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_AccommodationPayment
            form.Show()
            ' Typing the track number fills the patient, ward, bed and total-paid boxes that the
            ' next assertion joins.
            Part(Of TextBox)(form, "TextBoxTrackNumber").Text = "26000009"
            Assert.Equal("26000007 Karim Uddin General Ward B-12 1000", String.Join(" ", {"TextBoxPatientId", "TextBoxPatientName", "TextBoxWard", "TextBoxBed", "TextBoxTotalPaid"}.Select(Function(n) Part(Of TextBox)(form, n).Text)))
            Part(Of ComboBox)(form, "ComboBoxAccommodationFrom").SelectedIndex = 0
            Part(Of TextBox)(form, "TextBoxPayment").Text = "2500"
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Do you want to save?", "Saved"}, prompts.Messages.ToArray())
            ' 1000 already paid plus the 2500 just saved gives 3500.
            Assert.Equal("3500", Part(Of TextBox)(form, "TextBoxTotalPaid").Text)
            Dim records As DataGridView = Part(Of DataGridView)(form, "DataGridView3")
            Assert.Equal("26000009 Karim Uddin 2500", records("dgvTrackNumber", 0).Value & " " & records("PatientName", 0).Value & " " & records("dgvTotalPayment", 0).Value)
        End Using
        ' Comparing date(ReceivedOn) with today shows the payment row was stamped at save time and
        ' not copied from the older master.
        Assert.Equal("26000009 Bed Charge 2500 admin Bed Charge " & Now.ToString("yyyy-MM-dd"), TestDatabase.Scalar("select TrackNumber || ' ' || AccommodationFrom || ' ' || Amount || ' ' || ReceivedBy || ' ' || ChargeItem || ' ' || date(ReceivedOn) from AccommodationPayment"))
        ' There are now two master rows, the seeded 1000 and the new 2500, which sum to 3500.
        Assert.Equal("2 3500 Cash", TestDatabase.Scalar("select count(*) || ' ' || sum(TotalPayment) || ' ' || max(PaymentType) from AccommodationPaymentMaster where TrackNumber = '26000009'"))
        ' Exactly one payment matches a master on track, source and timestamp, so the new payment
        ' and its master were written with the same instant.
        Assert.Equal(1L, TestDatabase.Scalar("select count(*) from AccommodationPayment p inner join AccommodationPaymentMaster m on p.TrackNumber = m.TrackNumber and p.AccommodationFrom = m.AccommodationFrom and p.ReceivedOn = m.EntryOn"))
    End Sub
    <Fact>
    Public Sub AdvanceDiagnosticBillAndRefundAreTakenAndReceiptsPrinted()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into Patient (PatientId, PatientName, PatientPhone2) values ('26000007', 'Karim Uddin', '01811000000')")
        TestDatabase.Scalar("insert into Registration (TrackNumber, PatientID, Ward, EntryBy) values ('26000009', '26000007', 'General Ward', 'admin')")
        TestDatabase.Scalar("insert into Registration (TrackNumber, PatientID, AdmissionTrackNumber, TotalRegistrationCharge, DiscountAmount, TotalPayment) values ('26000010', '26000007', '26000009', 1200, 200, 300)")
        TestDatabase.Scalar("insert into RegistrationItems (TrackNumber, Description) values ('26000010', 'CBC')")
        TestDatabase.Scalar("insert into AccommodationAllocation (TrackNumber, AdmitFor, Unit) values ('26000009', 'Fever', 'Medicine')")
        TestDatabase.Scalar("insert into PatientPaymentOption (PaymentType, IsActive) values ('Cash', 1)")
        TestDatabase.Scalar("insert into PatientManagementCharges (ItemStatus, ItemChargeType, ItemName) values (1, 'Admission', 'Bed Charge')")
        ' Appends the IPDPaymentReturn key to the admin user's module access, so that user can
        ' reach the refund step below.
        TestDatabase.Scalar("update DBUSERS set USER_MODULE_ACCESS = USER_MODULE_ACCESS || '#IPDPaymentReturn' where USER_NAME = 'admin'")
        TestDatabase.Scalar("insert into AccommodationPayment (ReceivedOn, TrackNumber, AccommodationFrom, Amount, ChargeItem) values ('2026-01-10 10:00:00', '26000009', 'Bed Charge', 3000, 'Bed Charge')")
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_AccommodationPayment
            form.Show()
            Part(Of TextBox)(form, "TextBoxTrackNumber").Text = "26000009"
            Dim bills As DataGridView = Part(Of DataGridView)(form, "DataGridView2")
            ' The bill due is the 1200 charged less the 200 discount less the 300 already paid, so
            ' 700.
            Assert.Equal("26000010 CBC 700", bills("TrackNo", 0).Value & " " & bills("OtherItems", 0).Value & " " & bills("BillDue", 0).Value)
            bills("BillPayment", 0).Value = 900
            ' The 900 entered is more than the due, so it is cut back to 700, and the diagnostic
            ' due label drops to 0.
            Assert.Equal("700 Diagnostic Due: 0", bills("BillPayment", 0).Value & " " & Part(Of Label)(form, "LabelDiagnosticDue").Text)
            Part(Of Button)(form, "ButtonDiagnosticBillPay").PerformClick()
            Part(Of TextBox)(form, "TextBoxAdvance").Text = "5000"
            Part(Of Button)(form, "ButtonAdvanceReceivePrint").PerformClick()
            Dim receipt = DischargeTests.LastReport()
            Assert.Equal("CrystalReportPMS_IPD_AdvanceReceipt Karim Uddin 5000", receipt.Name & " " & receipt.Tables(0).Rows(0)("PatientName") & " " & receipt.Tables(0).Rows(0)("Amount"))
            Dim paid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' Row 1, not row 0, is read after the advance has been received; it holds the seeded
            ' 3000 bed charge payment.
            Assert.Equal("Bed Charge 3000", paid("ChargeItem", 1).Value & " " & paid("NetPay", 1).Value)
            paid("CurrentReturn", 1).Value = 500
            Part(Of TextBox)(form, "TextBoxReturnFor").Text = "Early discharge"
            Part(Of Button)(form, "ButtonReturnPayment").PerformClick()
            Part(Of ComboBox)(form, "ComboBoxAccommodationFrom").Text = "Bed Charge"
            Part(Of Button)(form, "ButtonReturnReceipt").PerformClick()
            ' The return receipt carries the 500 returned, and the note typed is kept in the
            ' IPDPaymentReturn table of ds.
            Assert.Equal("500 Early discharge", DischargeTests.LastReport().Tables(0).Rows(0)("ReturnAmount") & " " & ds.Tables("IPDPaymentReturn").Rows(0)("Note"))
            Application.DoEvents()
            ' Each of the three actions asks once and confirms once, in the order the buttons were
            ' clicked.
            Assert.Equal({"Do you want to pay 700?", "Paid", "Do you want to receive an advance of 5000?", "Advance received", "Do you want to return 500?", "Returned"}, prompts.Messages.ToArray())
        End Using
        ' The registration's total paid becomes 300 + 700 = 1000. Payments sum to 3000 + 5000 -
        ' 500 = 7500, so the return counts as a negative amount, as it does on the master row that
        ' carries its note.
        Assert.Equal("1000 7500 -500", TestDatabase.Scalar("select (select TotalPayment from Registration where TrackNumber='26000010') || ' ' || (select sum(Amount) from AccommodationPayment) || ' ' || (select TotalPayment from AccommodationPaymentMaster where Note='Early discharge')"))
    End Sub
End Class
