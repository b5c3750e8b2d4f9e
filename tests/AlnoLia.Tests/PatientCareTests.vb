Imports System.Reflection

''' <summary>
''' Patient care records of the hospital: death record, operation list, thyroid clinic, case
''' distribution and claims, each through its form's own handlers on a fresh database.
''' </summary>
Public Class PatientCareTests
    ''' <summary>
    ''' Drives the hospital's patient-care forms end to end: each test seeds rows through
    ''' TestDatabase (most through Admit), shows a form, sets its controls and clicks its buttons as
    ''' a user would, then checks grids, the report data read back through
    ''' DischargeTests.LastReport, the recorded prompt messages and finally the stored rows. Part
    ''' reaches a control by reading the form's non-public instance field named with a leading
    ''' underscore, so a renamed control makes GetField return Nothing and the call fail. Where a
    ''' test confirms saves, updates, voids, transfers or deletes, Prompts is built with
    ''' DialogResult.Yes and its Messages are compared in order. Forms are always shown before any
    ''' click.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetField("_" & name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    ''' <summary>
    ''' PerformClick raises Click only when the button can be selected, which needs the form shown
    ''' and the button enabled; a skipped click raises no error and shows up only as a later failed
    ''' assertion.
    ''' </summary>
    Private Shared Sub Click(ByVal form As Object, ByVal name As String)
        Part(Of Button)(form, name).PerformClick()
    End Sub

    ''' <summary>
    ''' Seeds the admitted patient most tests build on: patient 26000007 with track 26000009 in ICU
    ''' bed B-2 and a Medicine unit allocation; tests then change or delete these rows for their own
    ''' cases.
    ''' </summary>
    Private Shared Sub Admit()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into Patient (PatientId, PatientName, PatientAddressLine1, PatientCity, PatientBirthDate, PatientSex, PatientPhone2) values ('26000007', 'Karim Uddin', 'Mirpur', 'Dhaka', '1950-03-01', 'Male', '01811000000')")
        TestDatabase.Scalar("insert into Registration (TrackNumber, PatientID, TrackDate, Ward, Bed, EntryBy, EntryOn) values ('26000009', '26000007', '2026-01-10 09:30:00', 'ICU', 'B-2', 'admin', '2026-01-10 09:30:00')")
        TestDatabase.Scalar("insert into AccommodationAllocation (TrackNumber, AdmitFor, Unit) values ('26000009', 'Fever', 'Medicine')")
    End Sub

    ''' <summary>
    ''' Death record on one form: insert, update on the second save, certificate and period report,
    ''' reload by a row-header click, then delete. The age 75 follows from birth on 1950-03-01 and
    ''' death on 1/12/2026, before the March birthday.
    ''' </summary>
    <Fact>
    Public Sub ADeathIsRecordedReplacedPrintedAndDeleted()
        Admit()
        ' An outpatient's track: never admitted, so it has no unit.
        TestDatabase.Scalar("delete from AccommodationAllocation")
        Using prompts As New Prompts(DialogResult.Yes), form As New PatientDeathRecord
            form.Show()
            ' Typing the track number alone fills name, patient ID and ward; ICU comes from
            ' Registration, since the allocation row was just deleted.
            Part(Of TextBox)(form, "TextBoxTrackNumber").Text = "26000009"
            Assert.Equal("Karim Uddin 26000007 ICU", Part(Of TextBox)(form, "TextBoxPatientName").Text & " " & Part(Of TextBox)(form, "TextBoxPatientIDDeath").Text & " " & Part(Of TextBox)(form, "TextBoxWard").Text)
            Part(Of DateTimePicker)(form, "DateTimePickerPatientDeathDate").Value = #1/12/2026#
            Part(Of DateTimePicker)(form, "DateTimePickerPatientDeathTime").Value = #1/12/2026 4:15:00 AM#
            ' Sepsis is added first and Pneumonia second, so Pneumonia sits in row 1 until it is
            ' moved.
            For Each cause As String() In {New String() {"Sepsis", "2 days"}, New String() {"Pneumonia", "5 days"}}
                Part(Of ComboBox)(form, "ComboBoxDeathCause").Text = cause(0)
                Part(Of ComboBox)(form, "ComboBoxTimeInterval").Text = cause(1)
                Click(form, "ButtonAddDeathCause")
            Next
            Dim causes As DataGridView = Part(Of DataGridView)(form, "DataGridViewDeathCauseAndTimeInterval")
            ' Selecting row 1 and moving it up puts Pneumonia first; the certificate then lists
            ' Pneumonia;5 days ahead of Sepsis;2 days, each cause stored with its interval after a
            ' semicolon.
            causes.CurrentCell = causes(0, 1)
            Click(form, "ButtonRowUp")
            Part(Of ComboBox)(form, "ComboBoxSignificantCondition").Text = "Diabetes"
            Part(Of ComboBox)(form, "ComboBoxConditionTimeInterval").Text = "10 years"
            Click(form, "ButtonAddSignificantCondition")
            ' The first save inserts the record; the second, after the certifier is filled in,
            ' updates that same record, which is why the prompts read save then update and one row
            ' remains.
            Click(form, "ButtonSave")
            Part(Of TextBox)(form, "TextBoxCertifyBy").Text = "Dr. Rahman"
            Click(form, "ButtonSave")
            Click(form, "ButtonDeathCertificate")
            Dim certificate = DischargeTests.LastReport()
            Assert.Equal("CrystalReportPMSPatientDeathCertificate Karim Uddin Pneumonia;5 days# Sepsis;2 days Dr. Rahman", certificate.Name & " " & certificate.Tables(0).Rows(0)("PatientName") & " " & certificate.Tables(0).Rows(0)("DeathCause") & " " & certificate.Tables(0).Rows(0)("CertifyBy"))
            ' A January range covers the 1/12/2026 death, so the death record report holds exactly
            ' one row.
            Part(Of DateTimePicker)(form, "DTPFrom").Value = #1/1/2026#
            Part(Of DateTimePicker)(form, "DTPTo").Value = #1/31/2026#
            Click(form, "ButtonDeathRecord")
            Assert.Equal(1, DischargeTests.LastReport().Tables(0).Rows.Count)
            Click(form, "ButtonShow")
            Assert.Equal("26000009 Karim Uddin", Part(Of DataGridView)(form, "DataGridView1")("AdmissionRegNo", 0).Value & " " & Part(Of DataGridView)(form, "DataGridView1")("PatientName", 0).Value)
            ' The significant condition is stored as condition;interval, like the causes.
            Assert.Equal("1 Diabetes;10 years 75", TestDatabase.Scalar("select count(*) from PatientDeathRecord") & " " & TestDatabase.Scalar("select SignificantCondition from PatientDeathRecord") & " " & Part(Of ComboBox)(form, "ComboBoxPatientAgeYear").Text)
            Click(form, "ButtonClearForm")
            Click(form, "ButtonShow")
            ' Column index -1 with row 0 is what a click on the first row's header passes; the
            ' handler loads that record back into the just-cleared form, both grids included.
            form.GetType().GetMethod("DataGridView1_RowHeaderMouseClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, New DataGridViewCellMouseEventArgs(-1, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
            Assert.Equal("Dr. Rahman Pneumonia Diabetes", Part(Of TextBox)(form, "TextBoxCertifyBy").Text & " " & causes("DeathCause", 0).Value & " " & Part(Of DataGridView)(form, "DataGridViewSignificantCondition")("SignificantCondition", 0).Value)
            Click(form, "ButtonDelete")
            ' DoEvents processes pending window messages before the recorded prompts are compared.
            Application.DoEvents()
            Assert.Equal({"Do you want to save?", "Saved", "Do you want to update?", "Updated", "Do you want to delete the death record?", "Deleted"}, prompts.Messages.ToArray())
        End Using
        ' Checked after the form is disposed: the delete removed the only record.
        Assert.Equal(0L, TestDatabase.Scalar("select count(*) from PatientDeathRecord"))
    End Sub
End Class

Partial Public Class PatientCareTests
    ''' <summary>
    ''' Operation list: one patient added, a second add of the same track refused, a team member and
    ''' department set, then saved, printed and voided.
    ''' </summary>
    <Fact>
    Public Sub AnOperationListIsSavedPrintedAndVoided()
        Admit()
        Using prompts As New Prompts(DialogResult.Yes), form As New PatientOperationList
            form.Show()
            Part(Of TextBox)(form, "TextBoxTrackNumber").Text = "26000009"
            Part(Of ComboBox)(form, "ComboBoxOTNo").Text = "OT-1"
            Part(Of ComboBox)(form, "ComboBoxOperation").Text = "Appendectomy"
            Part(Of ComboBox)(form, "ComboBoxAnesthesia").Text = "General"
            Click(form, "ButtonAdd")
            Part(Of ComboBox)(form, "ComboBoxOperation").Text = "Appendectomy"
            ' The same track is refused with the already-in-list message even though only the
            ' operation was re-entered; one patient row is stored.
            Click(form, "ButtonAdd")
            Part(Of ComboBox)(form, "ComboBoxTeamMemberName").Text = "Dr. Rahman"
            Part(Of ComboBox)(form, "ComboBoxTeamMemberRole").Text = "Surgeon"
            Click(form, "ButtonAddTeamMember")
            Part(Of ComboBox)(form, "ComboBoxDepartmentName").Text = "Surgery"
            Part(Of DateTimePicker)(form, "DateTimePickerOperationDate").Value = #1/11/2026#
            Click(form, "ButtonSave")
            ' For operation date 1/11/2026 the first list gets OT20260111-01: the date as yyyyMMdd
            ' and a two-digit number.
            Assert.Equal("OT20260111-01", Part(Of TextBox)(form, "TextBoxOperationID").Text)
            Click(form, "ButtonOperationListPrint")
            Dim list = DischargeTests.LastReport()
            ' The team is stored as name;role.
            Assert.Equal("Karim Uddin Appendectomy General Dr. Rahman;Surgeon Surgery", String.Join(" ", {"PatientName", "Operation", "Anesthesia", "Team", "DepartmentName"}.Select(Function(c) list.Tables(0).Rows(0)(c))))
            Click(form, "ButtonVoid")
            Application.DoEvents()
            ' Both sides are sorted, so only which messages appeared is checked, not their order.
            Assert.Equal({"Do you want to save?", "Saved OT20260111-01", "This patient is in the list already", "Do you want to void operation list OT20260111-01?", "Voided"}.OrderBy(Function(m) m), prompts.Messages.OrderBy(Function(m) m))
        End Using
        ' Voiding keeps the list and its patient row and only sets Void to True.
        Assert.Equal("1 True 1", TestDatabase.Scalar("select count(*) from PatientOperationListPatients") & " " & TestDatabase.Scalar("select Void from PatientOperationList") & " " & TestDatabase.Scalar("select count(*) from PatientOperationList"))
    End Sub
End Class

Partial Public Class PatientCareTests
    ''' <summary>
    ''' Thyroid clinic: a dose, a medicine and a TSH value are saved, TSH updated from 8.2 to 4.1,
    ''' reported, and reloaded from the patient's list.
    ''' </summary>
    <Fact>
    Public Sub AThyroidRecordWithPrescriptionIsSavedUpdatedAndReported()
        Admit()
        ' An active medicine row is needed for the combo entry Thyrox (Levothyroxine), name
        ' followed by generic name in brackets.
        TestDatabase.Scalar("insert into Medicine (MedicineName, GenericName, MedicineType, Route, Active) values ('Thyrox', 'Levothyroxine', 'Tab', 'Oral', 1)")
        Using prompts As New Prompts(DialogResult.Yes), form As New PatientThyroidRecord
            form.Show()
            Part(Of TextBox)(form, "TextBoxPatientId").Text = "26000007"
            Part(Of TextBox)(form, "TextBoxSerumTSH").Text = "8.2"
            Part(Of ComboBox)(form, "ComboBoxPrescribedDoses").Text = "1+0+0"
            Click(form, "ButtonPrescribedDoses")
            ' The second click on the same dose 1+0+0 is refused with Already Exists., the first
            ' recorded prompt.
            Click(form, "ButtonPrescribedDoses")
            Part(Of ComboBox)(form, "ComboBoxMedicine").Text = "Thyrox (Levothyroxine)"
            Part(Of ComboBox)(form, "ComboBoxPrescribedGuidance").Text = "Before breakfast"
            Click(form, "ButtonAddMedicine")
            Click(form, "ButtonSave")
            Part(Of TextBox)(form, "TextBoxSerumTSH").Text = "4.1"
            Click(form, "ButtonUpdate")
            Click(form, "ButtonThyroidReport")
            Dim report = DischargeTests.LastReport()
            Assert.Equal("CrystalReportPMSThyroidReport Karim Uddin 4.1", report.Name & " " & report.Tables(0).Rows(0)("PatientName") & " " & report.Tables(0).Rows(0)("SerumTSH"))
            Click(form, "ButtonClearForm")
            ' Retyping the patient ID after clearing reloads the patient's records into
            ' DataGridView1, so row 0 exists for the header click below.
            Part(Of TextBox)(form, "TextBoxPatientId").Text = "26000007"
            form.GetType().GetMethod("DataGridView1_RowHeaderMouseClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, New DataGridViewCellMouseEventArgs(-1, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
            Assert.Equal("4.1 Thyrox Before breakfast", Part(Of TextBox)(form, "TextBoxSerumTSH").Text & " " & Part(Of DataGridView)(form, "DataGridViewDoctorPrescription")("MedicineName", 0).Value & " " & Part(Of DataGridView)(form, "DataGridViewDoctorPrescription")("MedicineGuidance", 0).Value)
            Application.DoEvents()
            Assert.Equal({"Already Exists.", "Do you want to save?", "Saved", "Do you want to update?", "Updated"}, prompts.Messages.ToArray())
        End Using
        ' Treatment keeps each prescription as type;name;dose;route;guidance, an empty field, then
        ' the generic name; count 1 shows the update changed the saved row instead of adding one.
        Assert.Equal("1 4.1 Tab;Thyrox;1+0+0;Oral;Before breakfast;;Levothyroxine", TestDatabase.Scalar("select count(*) || ' ' || SerumTSH || ' ' || Treatment from PatientThyroidRecord"))
    End Sub
End Class

Partial Public Class PatientCareTests
    ''' <summary>
    ''' Case distribution: two patients gathered into case C-101, one by track number and one by
    ''' patient ID, then saved, transferred, and loaded back by case number.
    ''' </summary>
    <Fact>
    Public Sub PatientsAreGatheredInACaseTransferredAndLoadedBack()
        Admit()
        TestDatabase.Scalar("insert into Patient (PatientId, PatientName, PatientSex) values ('26000008', 'Rahim Mia', 'Male')")
        Using prompts As New Prompts(DialogResult.Yes), form As New PatientCaseDistribute
            form.Show()
            Part(Of TextBox)(form, "TextBoxCaseNo").Text = "C-101"
            Part(Of TextBox)(form, "TextBoxCourtDetails").Text = "Dhaka Court 3"
            Part(Of DateTimePicker)(form, "DateTimePickerPatientCaseDate").Value = #1/20/2026#
            Part(Of TextBox)(form, "TextBoxTrackNumber").Text = "26000009"
            ' Track 26000009 resolves to its patient, 26000007.
            Click(form, "ButtonAddPatient")
            Part(Of TextBox)(form, "TextBoxPatientId").Text = "26000008"
            Click(form, "ButtonAddPatient")
            ' The third add repeats 26000008 and is refused with the already-in-case message,
            ' leaving two patients.
            Click(form, "ButtonAddPatient")
            Click(form, "ButtonSave")
            ' The case list shows the patient names joined with a comma and a space.
            Assert.Equal("C-101 Karim Uddin, Rahim Mia", Part(Of DataGridView)(form, "DataGridView1")("CaseNo", 0).Value & " " & Part(Of DataGridView)(form, "DataGridView1")("Patients", 0).Value)
            ' Invoked directly to check every listed case; the transfer prompt then counts 1 case,
            ' C-101 being the only one.
            form.GetType().GetMethod("LabelSelectAll_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, EventArgs.Empty})
            Part(Of ComboBox)(form, "ComboBoxTransferTo").Text = "Police Station Mirpur"
            Click(form, "ButtonTransfer")
            Click(form, "ButtonClearForm")
            Part(Of TextBox)(form, "TextBoxCaseNo").Text = "C-101"
            Click(form, "ButtonLoadRecord")
            Dim patients As DataGridView = Part(Of DataGridView)(form, "DataGridViewPatient")
            Assert.Equal("26000007 26000008 Dhaka Court 3 Police Station Mirpur", patients("PatientID", 0).Value & " " & patients("PatientID", 1).Value & " " & Part(Of TextBox)(form, "TextBoxCourtDetails").Text & " " & Part(Of ComboBox)(form, "ComboBoxTransferTo").Text)
            Application.DoEvents()
            Assert.Equal({"This patient is in the case already", "Do you want to save?", "Saved", "Do you want to transfer 1 case(s)?", "Transferred"}, prompts.Messages.ToArray())
        End Using
        ' After the transfer, IsTransfered is 1 and ReceiveStatus is Pending.
        Assert.Equal("1 Pending 2", TestDatabase.Scalar("select IsTransfered || ' ' || ReceiveStatus || ' ' || (select count(*) from PatientCaseRecordsPatients) from PatientCaseRecords"))
        ' The day's transfer is listed for collection; a range with no transfer lists nothing.
        Using prompts As New Prompts(DialogResult.Yes), desk As New PatientCaseCollectionForward
            desk.Show()
            ' A range of today finds the case although its case date is 1/20/2026.
            Part(Of DateTimePicker)(desk, "DTPFrom").Value = Today
            Part(Of DateTimePicker)(desk, "DTPTo").Value = Today
            Click(desk, "ButtonShow")
            Dim cases As DataGridView = Part(Of DataGridView)(desk, "DataGridView1")
            Assert.Equal("C-101", cases("CaseNo", 0).Value)
            Part(Of DateTimePicker)(desk, "DTPFrom").Value = Today.AddYears(-1)
            Part(Of DateTimePicker)(desk, "DTPTo").Value = Today.AddYears(-1)
            Click(desk, "ButtonShow")
            Assert.Equal(0, cases.Rows.Count)
        End Using
    End Sub
End Class

Partial Public Class PatientCareTests
    ''' <summary>
    ''' Referral fee for a care-of agent: commission from the service type, part of the patient's
    ''' discount charged to the agent, then payment and reports.
    ''' </summary>
    <Fact>
    Public Sub ACareOfsReferralFeeIsCalculatedPaidAndReported()
        Admit()
        TestDatabase.Scalar("insert into ServiceSetup (ServiceCode, ServiceTitle, ServiceType, ServiceGroup, RF, ServiceFee) values ('S01', 'CBC', 'Pathology', 'Lab', '10', 1000)")
        ' The 20% commission for Pathology is the one used, because RadioButtonRFfromServiceType
        ' is checked below.
        TestDatabase.Scalar("insert into PatientHealthCardFacility (HealthCardType, ServiceType, AgentCommissionPercent) values ('', 'Pathology', 20)")
        TestDatabase.Scalar("insert into CareofSetup (CAREOF_CODE, CAREOf_NAME) values ('MIR-01', 'Rahim Agent')")
        ' The registration's 100 discount on a 1000 charge is what the agent shares in.
        TestDatabase.Scalar("update Registration set CareOf='MIR-01', TotalRegistrationCharge=1000, DiscountAmount=100, TotalPayment=900")
        TestDatabase.Scalar("insert into RegistrationItems (TrackNumber, JobType, Description, Amount, ItemDiscountAmount) values ('26000009', 'T', 'S01', 1000, 100)")
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_RFForm
            form.Show()
            Part(Of ComboBox)(form, "ComboBoxRF").Text = "Careof"
            Part(Of DateTimePicker)(form, "DTPFrom").Value = #1/1/2026#
            Part(Of DateTimePicker)(form, "DTPTo").Value = #1/31/2026#
            Part(Of RadioButton)(form, "RadioButtonRFfromServiceType").Checked = True
            Part(Of TextBox)(form, "TextBoxRFDiscountHospitalPortionPercent").Text = "50"
            Part(Of CheckBox)(form, "CheckBoxDeductDiscount").Checked = False
            ' Choosing the agent's name fills its code MIR-01 and the grid of unpaid fees.
            Part(Of ComboBox)(form, "ComboBoxPersonName").Text = "Rahim Agent"
            Dim rf As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' Worked: commission 20% of 1000 = 200; the hospital bears 50% of the 100 discount, so
            ' the agent's share is 50; RF = 200 - 50 = 150.
            Assert.Equal("MIR-01 26000009 Pathology 20 200 50 150", Part(Of TextBox)(form, "TextBoxCode").Text & " " & String.Join(" ", {"TrackNumber", "ServiceType", "AgentCommP", "AgentCommT", "RFDiscountBoth", "RF"}.Select(Function(c) rf(c, 0).Value)))
            ' Invoked directly to select all rows, which totals their RF into TextBoxTotalRF.
            form.GetType().GetMethod("LabelSelectAl_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, EventArgs.Empty})
            Assert.Equal("150", Part(Of TextBox)(form, "TextBoxTotalRF").Text)
            Part(Of DateTimePicker)(form, "DateTimePickerPaymentDate").Value = #1/25/2026#
            Click(form, "ButtonSave")
            ' Paid rows leave the unpaid list, so the grid is empty after saving.
            Assert.Equal(0, rf.Rows.Count)
            ' Checking Paid lists paid fees instead, showing the 150 just paid.
            Part(Of CheckBox)(form, "CheckBoxPaid").Checked = True
            Assert.Equal("150", rf("RF", 0).Value.ToString)
            Click(form, "ButtonCommissionReport")
            Dim commission As DataRow = DischargeTests.LastReport().Tables(0).Rows(0)
            ' MIR-01 reports under area MIR; Due is net 150 minus paid 150.
            Assert.Equal("MIR Rahim Agent 200 50 150 150 0", String.Join(" ", {"AreaCode", "CareOf", "Commission", "CareofDiscount", "NetCommission", "Paid", "Due"}.Select(Function(c) commission(c))))
            ' The handler empties its table once the report has it; the rows are read as it does.
            Dim shown As DataTable = Nothing
            AddHandler ds.Tables("Reports").TableClearing, Sub(sender, e) If e.Table.Rows.Count > 0 Then shown = e.Table.Copy()
            Click(form, "ButtonRFPaymentsServiceType")
            Assert.Equal("CrystalReportPMSRFPaymentsByServiceType", DischargeTests.LastReport().Name)
            Dim payments As DataRow = shown.Rows(0)
            ' The payments report carries the track, the agent and the 150 paid, both as Col1 and
            ' as Total.
            Assert.Equal("26000009 Rahim Agent 150 150", String.Join(" ", {"TrackNumber", "CareOf", "Col1", "Total"}.Select(Function(c) payments(c))))
            Application.DoEvents()
            Assert.Equal({"Do you want to pay RF 150?", "Paid"}, prompts.Messages.ToArray())
        End Using
        ' The payment is stored per track and service type.
        Assert.Equal("26000009 150 Pathology", TestDatabase.Scalar("select TrackNumber || ' ' || RFAmountPaid || ' ' || ServiceType from RFPaymentsCareofServiceType"))
        ' FilterPatientManagement passes the dates alone, as text: the care-of then bears no discount.
        Dim areaWise As DataRow = FillWith("AreaWise", "exec spPatientRFCareOfAreaWise '1/1/2026 00:00:00','1/31/2026 23:59:59'").Rows(0)
        ' With no discount share the net commission is the full 200.
        Assert.Equal("0 200", areaWise("CareofDiscount") & " " & areaWise("NetCommission"))
    End Sub

    ''' <summary>
    ''' Net income by head: the registration payment of 900 counts as Diagnostic, the accommodation
    ''' payment of 2000 as IPD, and the 300 expense is subtracted: 2900 - 300 = 2600.
    ''' </summary>
    <Fact>
    Public Sub UserWiseNetIncomeTakesRegistrationIPDAndExpenses()
        Admit()
        TestDatabase.Scalar("update Registration set TotalPayment=900, EntryOn='2026-01-10 09:30:00'")
        TestDatabase.Scalar("insert into AccommodationPaymentMaster (TrackNumber, EntryBy, EntryOn, TotalPayment) values ('26000009', 'admin', '2026-01-11 10:00:00', 2000)")
        TestDatabase.Scalar("insert into PatientManagementExpenses (ExpenseFor, ExpenseAmount, EntryBy, entryon) values ('Stationery', 300, 'admin', '2026-01-12 10:00:00')")
        Using prompts As New Prompts, form As New PMS_NetIncomeCalculation
            form.Show()
            Part(Of DateTimePicker)(form, "DTPFrom").Value = #1/1/2026#
            Part(Of DateTimePicker)(form, "DTPTo").Value = #1/31/2026#
            Part(Of RadioButton)(form, "RadioButtonAllUser").Checked = True
            Part(Of RadioButton)(form, "RadioButtonAllHead").Checked = True
            Click(form, "ButtonShow")
            Dim income As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' The grid's new-row placeholder is skipped, so only the two income heads are joined.
            Assert.Equal("Diagnostic 900|IPD 2000", String.Join("|", income.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("IncomeHead").Value & " " & r.Cells("IncomeAmount").Value)))
            Assert.Equal("2900 300 2600", Part(Of TextBox)(form, "TextBoxIncome").Text & " " & Part(Of TextBox)(form, "TextBoxExpense").Text & " " & Part(Of TextBox)(form, "TextBoxNetIncome").Text)
        End Using
    End Sub
End Class

Partial Public Class PatientCareTests
    ''' <summary>
    ''' Claims against what a track still owes per service type: a claim above a service's due is
    ''' cut to that due, saving lowers the due, and deleting a claim restores it.
    ''' </summary>
    <Fact>
    Public Sub AClaimIsCreatedWithinTheDuePrintedAndDeleted()
        Admit()
        ' A patient without a second phone number.
        TestDatabase.Scalar("update Patient set PatientPhone2 = null")
        TestDatabase.Scalar("update Registration set TotalRegistrationCharge=3000, DiscountAmount=0, TotalPayment=500")
        ' Pathology owes 1000 - 500 = 500 and Radiology 2000 - 0 = 2000.
        TestDatabase.Scalar("insert into RegistrationPaymentOnServiceType (TrackNumber, ServiceType, ServiceQuantity, Bill, Discount, Payment) values ('26000009', 'Pathology', 2, 1000, 0, 500), ('26000009', 'Radiology', 1, 2000, 0, 0)")
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_Claims
            form.Show()
            Part(Of TextBox)(form, "TextBoxTrackNumber").Text = "26000009"
            Dim services As DataGridView = Part(Of DataGridView)(form, "DataGridView2")
            Assert.Equal("Karim Uddin Pathology 500 Radiology 2000", Part(Of TextBox)(form, "TextBoxPatientName").Text & " " & services("ServiceType", 0).Value & " " & services("DuePayment", 0).Value & " " & services("ServiceType", 1).Value & " " & services("DuePayment", 1).Value)
            ' 800 exceeds Pathology's due of 500 and is cut to 500; 1500 fits within Radiology's
            ' 2000.
            services("Claim", 0).Value = 800
            services("Claim", 1).Value = 1500
            ' Claimed 500 + 1500 = 2000; of the 2500 owed, 500 stays due.
            Assert.Equal("500 2000 500", services("Claim", 0).Value & " " & Part(Of TextBox)(form, "TextBoxClaimAmount").Text & " " & Part(Of TextBox)(form, "TextBoxAmountDue").Text)
            Part(Of TextBox)(form, "TextBoxNote").Text = "Insurer A"
            Click(form, "ButtonSave")
            ' After saving, Pathology owes 0 and Radiology 2000 - 1500 = 500.
            Assert.Equal("0 500", services("DuePayment", 0).Value & " " & services("DuePayment", 1).Value)
            Click(form, "ButtonPrint")
            Dim claim = DischargeTests.LastReport()
            Assert.Equal("CrystalReportPMSPatientClaim 2 Karim Uddin 2000", claim.Name & " " & claim.Tables(0).Rows.Count & " " & claim.Tables(0).Rows(0)("PatientName") & " " & claim.Tables(0).Compute("sum(ClaimAmount)", ""))
            Dim claims As DataGridView = Part(Of DataGridView)(form, "DataGridViewClaims")
            ' Row 1 of the claims grid is the Radiology claim of 1500; deleting it brings
            ' Radiology's due back to 2000.
            claims.CurrentCell = claims("ClaimAmount", 1)
            Click(form, "ButtonDeleteClaim")
            Assert.Equal("2000", services("DuePayment", 1).Value.ToString)
            Application.DoEvents()
            Assert.Equal({"Do you want to save the claim of 2000?", "Saved", "Do you want to delete the claim of 1500 on Radiology?", "Deleted"}, prompts.Messages.ToArray())
        End Using
        ' Only the Pathology claim remains, with its note.
        Assert.Equal("Pathology 500 Insurer A", TestDatabase.Scalar("select group_concat(ServiceType || ' ' || ClaimAmount || ' ' || ClaimNote) from PatientClaims"))
    End Sub
End Class

Partial Public Class PatientCareTests
    ''' <summary>
    ''' Settings persist: saved from one form, read back by a new one, with the RF source radio
    ''' stored as the text ServiceType.
    ''' </summary>
    <Fact>
    Public Sub PMSDefaultSettingsAreSavedAndReloaded()
        TestDatabase.Fresh()
        Using prompts As New Prompts(DialogResult.Yes), form As New DefaultSettingPMS
            form.Show()
            ' DoEvents runs pending window messages after Show, before the controls are edited.
            Application.DoEvents()
            Part(Of TextBox)(form, "TextBoxMoneyReceiptMessage").Text = "Thank you"
            Part(Of CheckBox)(form, "CheckBoxAutoPrintIPDPayment").Checked = True
            Part(Of RadioButton)(form, "RadioButtonRFfromServiceType").Checked = True
            Part(Of TextBox)(form, "TextBoxRFDiscountHospitalPortionPercent").Text = "60"
            Click(form, "ButtonSave")
            Assert.Equal({"Do you want to save the settings?", "Saved"}, prompts.Messages.ToArray())
        End Using
        ' A second form loads the saved values without further input.
        Using form As New DefaultSettingPMS
            form.Show()
            Assert.Equal("Thank you True True 60", Part(Of TextBox)(form, "TextBoxMoneyReceiptMessage").Text & " " & Part(Of CheckBox)(form, "CheckBoxAutoPrintIPDPayment").Checked & " " & Part(Of RadioButton)(form, "RadioButtonRFfromServiceType").Checked & " " & Part(Of TextBox)(form, "TextBoxRFDiscountHospitalPortionPercent").Text)
        End Using
        Assert.Equal("ServiceType", TestDatabase.Scalar("select RFPaymentType from DefaultSettingPMS"))
    End Sub
End Class

Partial Public Class PatientCareTests
    ''' <summary>
    ''' A death record without a cause, an operation list without patients and a claim discount
    ''' above the user's limit are refused.
    ''' </summary>
    <Fact>
    Public Sub RecordsWithoutWhatTheyRestOnAreRefused()
        Admit()
        Using prompts As New Prompts(DialogResult.Yes), death As New PatientDeathRecord, operations As New PatientOperationList, claims As New PMS_Claims
            death.Show() : operations.Show() : claims.Show()
            Part(Of TextBox)(death, "TextBoxTrackNumber").Text = "26000009"
            ' Only the track is given, no cause, so the save is refused.
            Click(death, "ButtonSave")
            ' The list has no patients, so the save is refused.
            Click(operations, "ButtonSave")
            ' The service row and admin's 10% discount limit are inserted after the claims form is
            ' shown but before its track is entered, so they are read when the track text changes.
            TestDatabase.Scalar("insert into RegistrationPaymentOnServiceType (TrackNumber, ServiceType, Bill, Discount, Payment) values ('26000009', 'Pathology', 1000, 0, 0); insert into PatientUserDiscountLimit (UserName, ServiceType, DiscountLimitP) values ('admin', 'Pathology', '10')")
            Part(Of TextBox)(claims, "TextBoxTrackNumber").Text = "26000009"
            Dim services As DataGridView = Part(Of DataGridView)(claims, "DataGridView2")
            ' 150 on a bill of 1000 is 15%, above the 10% limit, so the value is reset to 0 with a
            ' message.
            services("Discount", 0).Value = 150
            Assert.Equal("0", services("Discount", 0).Value.ToString)
            ' 100 is exactly 10% and is kept, so a discount at the limit is allowed.
            services("Discount", 0).Value = 100
            Click(claims, "ButtonSave")
            Application.DoEvents()
            Assert.Equal({"Add the cause of death", "Add the patients to be operated", "The discount is above your limit of 10%", "Do you want to save the claim of 0?", "Saved"}, prompts.Messages.ToArray())
        End Using
        ' Neither refused record was stored, while the claim row keeps the accepted discount of
        ' 100.
        Assert.Equal("0 0 100", TestDatabase.Scalar("select (select count(*) from PatientDeathRecord) || ' ' || (select count(*) from PatientOperationList) || ' ' || (select Discount from PatientClaims)"))
    End Sub
End Class
