Imports System.Reflection

''' <summary>
''' Hospital front desk: single-page and evening registration, edit appointment, patient master.
''' Their Load runs the licence check, which ends the program here, so the forms are not shown: the
''' tests fill what Load would through the forms' own pieces and call their handlers.
''' </summary>
Public Class RegistrationTests
    ''' <summary>
    ''' Instance members of any visibility, so the reflection helpers below reach the forms'
    ''' controls, which they read as properties, and the forms' private handlers and helpers by
    ''' name.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>
    ''' Looks the property up on the runtime type, not on T, and casts its value to T. A misspelt
    ''' name makes GetProperty return Nothing, so the call fails at once. Part(Of Object) is used
    ''' where the value is then used late-bound, as with a report viewer's ReportSource.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, Flags).GetValue(form), T)
    End Function

    ''' <summary>
    ''' A two-parameter member is treated as an event handler and given the form as sender and
    ''' EventArgs.Empty. Any other member is invoked with no arguments, so a member taking one or
    ''' three parameters fails here. DoEvents then pumps pending window messages, so work the call
    ''' posted runs before the test's next step.
    ''' </summary>
    Friend Shared Sub Run(ByVal form As Object, ByVal name As String)
        Dim method As MethodInfo = form.GetType().GetMethod(name, Flags)
        method.Invoke(form, If(method.GetParameters().Length = 2, New Object() {form, EventArgs.Empty}, Nothing))
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' datasetLocal is read as a field, not a property. It is the DataSet the tests seed and read
    ''' report tables from, standing in for what Load would have filled.
    ''' </summary>
    Private Shared Function Local(ByVal form As Object) As DataSet
        Return DirectCast(form.GetType().GetField("datasetLocal", Flags).GetValue(form), DataSet)
    End Function

    ''' <summary>Keeps a copy of each report table's rows before the form empties it.</summary>
    Private Shared Function Capture(ByVal data As DataSet, ByVal name As String) As List(Of DataTable)
        ' The list is returned at once and keeps filling afterwards, because the handler below
        ' closes over it for as long as the DataSet lives.
        Dim copies As New List(Of DataTable)
        ' The table is created empty when the form has not made it yet, so the handler can be
        ' attached before any report runs.
        If data.Tables(name) Is Nothing Then data.Tables.Add(name)
        ' TableClearing is raised before the rows go, so the copy still holds the previous
        ' report's rows. Clears of an empty table add nothing, so Last() is always the most recent
        ' report that had rows.
        AddHandler data.Tables(name).TableClearing, Sub(sender, e) If e.Table.Rows.Count > 0 Then copies.Add(e.Table.Copy())
        Return copies
    End Function

    ''' <summary>What Registered_Load fills before and after its licence check, as far as the jobs need.</summary>
    Friend Shared Sub LoadRegistration(ByVal form As Form)
        ' Columns created without a type hold strings, so every seeded value below is text.
        Dim data As DataSet = Local(form)
        ' One DefaultPMS row gives the report-on-time and barcode-height settings. The holiday and
        ' card-facility tables are left empty. All three tables exist before the loaders below
        ' run.
        data.Tables.Add("DefaultPMS").Columns.AddRange({New DataColumn("PatientAppointmentReportOnTime"), New DataColumn("BarCodeHeight")})
        data.Tables("DefaultPMS").Rows.Add("19:00:00", "50")
        data.Tables.Add("CompanyHolyday").Columns.AddRange({New DataColumn("HolydayDate"), New DataColumn("HolydayReason")})
        data.Tables.Add("CardFacility").Columns.AddRange({New DataColumn("HealthCardType"), New DataColumn("ServiceType")})
        ' Each of these is a parameterless member, so Run invokes it with no arguments.
        Run(form, "LoadServices")
        Run(form, "ShowUserWisePayment")
        Run(form, "SetCurrentDate")
        ' The payment type set here is what the saved payment rows carry, for example "1000 Cash".
        ' Showing the report while not printing the receipt leaves receipts open as Report forms,
        ' which the tests later read and close.
        Part(Of ComboBox)(form, "ComboBoxPaymentType").Text = "Cash"
        Part(Of CheckBox)(form, "CheckBoxShowReport").Checked = True
        Part(Of CheckBox)(form, "CheckBoxMoneyReceiptPrint").Checked = False
    End Sub

    ''' <summary>
    ''' The age is 35 years, 0 months and 0 days. The tests later check the saved birth date against
    ''' it as a 35-year gap between the current year and the birth year.
    ''' </summary>
    Friend Shared Sub FillPatient(ByVal form As Form, ByVal name As String)
        Part(Of TextBox)(form, "TextBoxPatientName").Text = name
        Part(Of ComboBox)(form, "ComboBoxPatientAgeYear").Text = "35"
        Part(Of ComboBox)(form, "ComboBoxPatientAgeMonth").Text = "0"
        Part(Of ComboBox)(form, "ComboBoxPatientAgeDay").Text = "0"
        Part(Of ComboBox)(form, "ComboBoxSex").Text = "F"
        Part(Of TextBox)(form, "TextBoxMobile").Text = "01711000000"
    End Sub

    ''' <summary>
    ''' FindStringExact needs the full display text, for example "CBC # Charge: 500", and returns -1
    ''' when nothing matches, which clears the selection. The bill totals asserted after each call
    ''' come from the form's reaction to this index change.
    ''' </summary>
    Friend Shared Sub PickService(ByVal form As Form, ByVal title As String)
        Dim services As ComboBox = Part(Of ComboBox)(form, "ComboBoxTests")
        services.SelectedIndex = services.FindStringExact(title)
    End Sub

    ''' <summary>A receipt shown: its title, items, net bill and payment.</summary>
    Private Shared Function Receipt(ByVal report As Report) As String
        ' ReportSource is used late-bound through Part(Of Object). Its first table holds one row
        ' per billed item.
        Dim rows As DataRowCollection = Part(Of Object)(report, "CrystalReportViewer1").ReportSource.Tables(0).Rows
        ' Titles of all rows are joined, but NetBill and TotalPayment come from the first row
        ' only. Each row carries the same bill totals, for example "Money Receipt: CBC X-Ray Chest
        ' 1200 1200".
        Return report.Text & ": " & String.Join(" ", rows.Cast(Of DataRow).Select(Function(r) r("ServiceTitle"))) & " " & rows(0)("NetBill") & " " & rows(0)("TotalPayment")
    End Function

    Private Shared Sub AddServices()
        ' Two services: CBC (Pathology, 500, room 101) and X-Ray Chest (Radiology, 800, no room).
        ' Both are available on all seven days, with a daily limit of 20.
        TestDatabase.Scalar("insert into ServiceSetup (ServiceCode, ServiceType, ServiceTitle, ServiceFee, ServiceStatus, RF, ServiceAvailableDays, ServiceRoom, ServiceMaxLimitPerDay) values ('S001', 'Pathology', 'CBC', 500, 1, '0', '1234567', '101', '20'), ('S002', 'Radiology', 'X-Ray Chest', 800, 1, '0', '1234567', '', '20')")
        ' The admin user may give at most 20 % on Radiology and 10 % on the whole bill. The
        ' refusal test relies on the 10 % overall limit.
        TestDatabase.Scalar("insert into PatientUserDiscountLimit (UserName, ServiceFor, ServiceType, DiscountLimitP, OverallDiscountLimitP) values ('admin', 'Diagnostic', 'Radiology', '20', 10)")
    End Sub

    <Fact>
    Public Sub AReceptionistRegistersAPatientTwiceWithReceiptAndSlip()
        TestDatabase.Fresh()
        AddServices()
        ' Track numbers and patient IDs are the two-digit year followed by a six-digit serial, so
        ' the first save gives year & "000001".
        Dim year As String = Now.ToString("yy")
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_AppointmentSinglePage
            LoadRegistration(form)
            Dim receipts As List(Of DataTable) = Capture(Local(form), "PateintRegistrationReport")
            Dim slips As List(Of DataTable) = Capture(Local(form), "Registration")
            FillPatient(form, "Rahima Begum")
            ' Referred by a doctor picked by code (the referrer list as Load fills it).
            Local(form).Tables.Add("DoctorSetupRef").Columns.AddRange({New DataColumn("Doctor_Name"), New DataColumn("DOCTOR_CODE")})
            Local(form).Tables("DoctorSetupRef").Rows.Add("Dr. Karim (Internal)", "D01")
            Part(Of TextBox)(form, "TextBoxDoctorCode").Text = "D01"
            ' CBC and an X-ray go on the bill, 100 off, 1000 received of 1200.
            PickService(form, "CBC # Charge: 500")
            PickService(form, "X-Ray Chest # Charge: 800")
            ' 500 + 800 = 1300, with one service-type row each for Pathology and Radiology.
            Assert.Equal("1300 2", Part(Of TextBox)(form, "TextBoxTotalRegistrationCharge").Text & " " & Part(Of DataGridView)(form, "DataGridViewServiceTypeBill").Rows.Count)
            Part(Of TextBox)(form, "TextBoxDiscountAmount").Text = "100"
            Dim types As DataGridView = Part(Of DataGridView)(form, "DataGridViewServiceTypeBill")
            ' Row 1 in both grids is the X-ray, picked second. The 100 discount is entered in the
            ' bill box, the Radiology type row and the X-ray item so all three levels agree.
            types("Discount", 1).Value = 100
            Part(Of DataGridView)(form, "DataGridViewItemBill")("ItemDiscountAmount", 1).Value = 100
            Part(Of TextBox)(form, "TextBoxReceivedAmount").Text = "1000"
            ' The 1000 received is spread over the service types: Pathology takes its full net 500
            ' and Radiology the remaining 500 of its 700. The database check at the end shows this
            ' split.
            Run(form, "SetServiceTypePaymentAmount") ' as typing the amount does
            ' With this checked, Add New also prints the appointment slip that the slips capture
            ' collects.
            Part(Of CheckBox)(form, "CheckBoxPrintOnAddNew").Checked = True
            Run(form, "ButtonAddNew_Click")
            Assert.Equal("Do you want to Save?", prompts.Messages.First())
            ' The first save gives the patient and the track the same serial.
            Assert.Equal(year & "000001", Part(Of TextBox)(form, "TextBoxLastTrackNumber").Text)
            ' The money receipt: one row per item with the bill, the payment and what is due.
            Assert.Equal({"CBC 500 0 1200 1000 200", "X-Ray Chest 800 100 1200 1000 200"}, receipts.Last().Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r("ServiceTitle"), r("Amount"), r("ItemDiscountAmount"), r("NetBill"), r("TotalPayment"), r("DueAmount"))))
            ' The barcode field holds image bytes, so only its type is checked.
            Assert.True(TypeOf receipts.Last().Rows(0)("TrackNumberBarCode") Is Byte())
            ' The appointment slip printed on Add New: the services with their rooms.
            Assert.Equal({"Rahima Begum CBC 101", "Rahima Begum X-Ray Chest "}, slips.Last().Rows.Cast(Of DataRow).Select(Function(r) r("PatientName") & " " & r("ServiceTitle") & " " & r("ServiceRoom")))

            ' The same patient comes back by ID for another CBC: a new track, no new patient.
            Part(Of TextBox)(form, "TextBoxPatientId").Text = year & "000001"
            ' Typing a full existing ID loads the patient's details into the form without any
            ' button being pressed.
            Assert.Equal("Rahima Begum", Part(Of TextBox)(form, "TextBoxPatientName").Text)
            PickService(form, "CBC # Charge: 500")
            ' Only the new CBC is on this bill, so 500 settles it with nothing due.
            Part(Of TextBox)(form, "TextBoxReceivedAmount").Text = "500"
            Run(form, "SetServiceTypePaymentAmount")
            Run(form, "ButtonAddNew_Click")
            ' The serial moves on to 000002 for the new track while the patient keeps 000001.
            Assert.Equal(year & "000002", Part(Of TextBox)(form, "TextBoxLastTrackNumber").Text)
            ' Reprinted from the track number: the receipt and the slip of the second visit.
            Part(Of TextBox)(form, "TextBoxTrackNumber").Text = year & "000002"
            ' The receipt is rebuilt from the track number box, not from the form's current bill.
            Run(form, "ButtonMoneyReceipt_Click")
            Assert.Equal(year & "000002 " & year & "000001 CBC 500 0", String.Join(" ", receipts.Last().Rows(0)("TrackNumber"), receipts.Last().Rows(0)("PatientID"), receipts.Last().Rows(0)("ServiceTitle"), receipts.Last().Rows(0)("TotalPayment"), receipts.Last().Rows(0)("DueAmount")))
            Run(form, "ButtonAppointmentSlip_Click")
            ' The second visit's slip lists only its one service.
            Assert.Equal(1, slips.Last().Rows.Count)
            ' Every message shown across both saves and both reprints was the save confirmation,
            ' so no validation or error message appeared.
            Assert.DoesNotContain(prompts.Messages, Function(m) m <> "Do you want to Save?")
            ' Report forms are opened without an owner, so the Using block does not close them.
            ' Left open, they would still be found by later OfType(Of Report)() searches.
            Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        End Using
        ' Two registrations, but the returning patient was found by ID, so only one Patient row
        ' exists.
        Assert.Equal(1L, TestDatabase.Scalar("select count(*) from Patient"))
        ' strftime year difference: the birth date saved from the entered age of 35 years gives 35
        ' here.
        Assert.Equal(year & "000001 Rahima Begum F 01711000000 35", TestDatabase.Scalar("select PatientId || ' ' || PatientName || ' ' || PatientSex || ' ' || PatientPhone2 || ' ' || (strftime('%Y', 'now') - strftime('%Y', PatientBirthDate)) from Patient"))
        ' group_concat over an ordered subquery keeps the tracks in serial order. Both tracks
        ' carry the referrer code D01.
        Assert.Equal("1300 100 1000 D01|500 0 500 D01", TestDatabase.Scalar("select group_concat(TotalRegistrationCharge || ' ' || DiscountAmount || ' ' || TotalPayment || ' ' || ReferredBy, '|') from (select * from Registration order by TrackNumber)"))
        ' JobType T marks a test item, and Description holds the service code rather than its
        ' title.
        Assert.Equal("T S001 500 0|T S002 800 100|T S001 500 0", TestDatabase.Scalar("select group_concat(JobType || ' ' || Description || ' ' || Amount || ' ' || ItemDiscountAmount, '|') from (select * from RegistrationItems order by TrackNumber, Description)"))
        Assert.Equal("Pathology 500 0 500|Radiology 800 100 500|Pathology 500 0 500", TestDatabase.Scalar("select group_concat(ServiceType || ' ' || Bill || ' ' || Discount || ' ' || Payment, '|') from (select * from RegistrationPaymentOnServiceType order by TrackNumber, ServiceType)"))
        ' One payment row per track: 1000 for the first bill and 500 for the second.
        Assert.Equal("1000 Cash|500 Cash", TestDatabase.Scalar("select group_concat(PaymentAmount || ' ' || PaymentType, '|') from (select * from RegistrationPayments order by TrackNumber)"))
    End Sub
    <Fact>
    Public Sub TheEveningShiftRegistersAPatientWithItsOwnTrackAndReceipt()
        TestDatabase.Fresh()
        AddServices()
        Using prompts As New Prompts(DialogResult.Yes), main As New Main, form As New PMS_AppointmentEvening
            ' Main of the Patient Management module loads the receipt layouts when it is shown.
            main.Text = "Patient Management"
            ' Main is run as the Patient Management module, and it is shown before the evening
            ' form saves anything.
            Run(main, "Main_Shown")
            ' The evening form is seeded the same way as the day form before its own Shown handler
            ' runs.
            LoadRegistration(form)
            Run(form, "Appointment_Shown")
            Dim receipts As List(Of DataTable) = Capture(Local(form), "PateintRegistrationReport")
            Dim slips As List(Of DataTable) = Capture(Local(form), "Registration")
            Part(Of CheckBox)(form, "CheckBoxPrintOnAddNew").Checked = True
            FillPatient(form, "Karim Mia")
            PickService(form, "X-Ray Chest # Charge: 800")
            Part(Of TextBox)(form, "TextBoxReceivedAmount").Text = "800"
            Run(form, "SetServiceTypePaymentAmount")
            Run(form, "ButtonAddNew_Click")
            ' Evening tracks carry an E before the year and serial and start their own count at
            ' 000001.
            Dim track As String = "E" & Now.ToString("yy") & "000001"
            ' The evening save asks only for save confirmation.
            Assert.Equal({"Do you want to Save?"}, prompts.Messages)
            Assert.Equal(track, Part(Of TextBox)(form, "TextBoxLastTrackNumber").Text)
            ' The X-ray is billed at 800 and paid at 800, so nothing is due.
            Assert.Equal(track & " Karim Mia X-Ray Chest 800 800 0", String.Join(" ", receipts.Last().Rows(0)("TrackNumber"), receipts.Last().Rows(0)("PatientName"), receipts.Last().Rows(0)("ServiceTitle"), receipts.Last().Rows(0)("NetBill"), receipts.Last().Rows(0)("TotalPayment"), receipts.Last().Rows(0)("DueAmount")))
            Assert.Equal(track & " Karim Mia X-Ray Chest", String.Join(" ", slips.Last().Rows(0)("TrackNumber"), slips.Last().Rows(0)("PatientName"), slips.Last().Rows(0)("ServiceTitle")))
            ' The most recently opened Report form is the receipt, opened after the slip.
            Dim receipt As CrystalDecisions.CrystalReports.Engine.ReportDocument = Part(Of Object)(Application.OpenForms.OfType(Of Report)().Last(), "CrystalReportViewer1").ReportSource
            ' The receipt viewer is loaded with the layout file under the Reports folder, and the
            ' assert checks that path ending.
            Assert.EndsWith("\Reports\CrystalReportPMSInvoiceSlip.rpt", receipt.FileName)
            Assert.Equal(track, receipt.Tables(0).Rows(0)("TrackNumber"))
            ' Add Service opens the edit form on the evening track.
            Part(Of TextBox)(form, "TextBoxTrackNumber").Text = track
            Run(form, "ButtonAddService_Click")
            ' Single() fails if the button opened no edit form or more than one.
            Dim edit As PMS_EditAppointment = Application.OpenForms.OfType(Of PMS_EditAppointment)().Single()
            ' The edit form shows the evening track's patient, its one item and an advance equal
            ' to the full 800 bill.
            Assert.Equal("Karim Mia X-Ray Chest 800 800", Part(Of TextBox)(edit, "TextBoxPatientName").Text & " " & Part(Of DataGridView)(edit, "DataGridView2")("Description", 0).Value & " " & Part(Of TextBox)(edit, "TextBoxTotalBill").Text & " " & Part(Of TextBox)(edit, "TextBoxAdvance").Text)
            ' The edit form is closed here because the Using block does not own it.
            edit.Close()
            Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        End Using
        ' Evening saves go to the Evening tables and leave the day Registration table empty.
        Assert.Equal(0L, TestDatabase.Scalar("select count(*) from Registration"))
        Assert.Equal("800 0 800", TestDatabase.Scalar("select TotalRegistrationCharge || ' ' || DiscountAmount || ' ' || TotalPayment from RegistrationEvening"))
        Assert.Equal("T S002 800", TestDatabase.Scalar("select JobType || ' ' || Description || ' ' || Amount from RegistrationItemsEvening"))
        Assert.Equal("800 Cash admin", TestDatabase.Scalar("select PaymentAmount || ' ' || PaymentType || ' ' || EntryBy from RegistrationPaymentsEvening"))
        ' The per-service-type split has no evening table, so the evening bill is recorded in the
        ' shared RegistrationPaymentOnServiceType table.
        Assert.Equal("Radiology 800 800", TestDatabase.Scalar("select ServiceType || ' ' || Bill || ' ' || Payment from RegistrationPaymentOnServiceType"))
    End Sub
    <Fact>
    Public Sub ARegistrationWithoutNameOrServiceOrOverTheDiscountLimitIsRefused()
        TestDatabase.Fresh()
        AddServices()
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_AppointmentSinglePage
            LoadRegistration(form)
            PickService(form, "CBC # Charge: 500")
            ' No name has been filled yet, so this attempt is refused with the name message.
            Run(form, "ButtonAddNew_Click")
            FillPatient(form, "Rahima Begum")
            ' With the name present but the item grid emptied, the next attempt is refused for
            ' having no job.
            Part(Of DataGridView)(form, "DataGridViewItemBill").Rows.Clear()
            Run(form, "ButtonAddNew_Click")
            PickService(form, "X-Ray Chest # Charge: 800")
            ' 200 off is more than the 10 % overall limit AddServices grants admin.
            Part(Of TextBox)(form, "TextBoxDiscountAmount").Text = "200"
            Run(form, "ButtonAddNew_Click")
            ' The three refusals come in this order, each stopping its own save.
            Assert.Equal({"Please provide patient name", "Please add a job", "You can provide maximum 10 % discount"}, prompts.Messages)
            ' A refused save leaves Add New enabled, so the desk can retry.
            Assert.True(Part(Of Button)(form, "ButtonAddNew").Enabled)
        End Using
        ' No Registration row is written by any of the three attempts.
        Assert.Equal(0L, TestDatabase.Scalar("select count(*) from Registration"))
        ' No Patient row is written either.
        Assert.Equal(0L, TestDatabase.Scalar("select count(*) from Patient"))
    End Sub

    <Fact>
    Public Sub ANewCareOfTypedAtTheDeskIsSavedAndAnUnlistedNameClearsTheCode()
        TestDatabase.Fresh()
        AddServices()
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_AppointmentSinglePage
            LoadRegistration(form)
            ' The care-of list as Load fills it: the blank row only on a fresh database.
            Local(form).Tables.Add("CAREOF").Columns.AddRange({New DataColumn("CAREOF_NAME"), New DataColumn("CAREOF_CODE"), New DataColumn("CAREOF_STATUS")})
            ' A single blank row, standing for the empty list a fresh database gives.
            Local(form).Tables("CAREOF").Rows.Add("", "", "")
            Dim careOf As ComboBox = Part(Of ComboBox)(form, "ComboBoxCareOf")
            ' PopulateComboV2 is given the table, with CAREOF_NAME as the shown column and
            ' CAREOF_CODE as the code column.
            PopulateComboV2(careOf, Local(form).Tables("CAREOF"), "CAREOF_NAME", "CAREOF_CODE")
            careOf.Text = "Green Pharmacy"
            ' Leaving the box with a name not in the list asks whether to save it. Prompts answers
            ' Yes, so the name is stored and the code box gets the new code, 101.
            Run(form, "ComboBoxCareOf_LostFocus")
            Assert.Equal({"The Careof is not in the list, Do you want to save this?"}, prompts.Messages)
            Assert.Equal("101", Part(Of TextBox)(form, "TextBoxCareOfCode").Text)
            ' A name typed over it that is not in the list leaves no code behind.
            careOf.Text = "Popular Diagnostic"
            ' A typed name that matches no list entry clears the code, so a stale code cannot be
            ' saved against another name.
            Run(form, "ComboBoxCareOf_SelectedIndexChanged")
            Assert.Equal("", Part(Of TextBox)(form, "TextBoxCareOfCode").Text)
            ' Once saved, the name is in the list, so selecting it again brings back code 101 for
            ' the save below.
            careOf.Text = "Green Pharmacy"
            Run(form, "ComboBoxCareOf_SelectedIndexChanged")
            FillPatient(form, "Rahima Begum")
            PickService(form, "CBC # Charge: 500")
            Part(Of TextBox)(form, "TextBoxReceivedAmount").Text = "500"
            Run(form, "SetServiceTypePaymentAmount")
            Run(form, "ButtonAddNew_Click")
            Assert.Equal("Do you want to Save?", prompts.Messages.Last())
            Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        End Using
        ' The care-of saved from the desk is marked External and active and records the admin user
        ' as its setter.
        Assert.Equal("101 Green Pharmacy External 1 admin", TestDatabase.Scalar("select CAREOF_CODE || ' ' || CAREOF_NAME || ' ' || CAREOF_STATUS || ' ' || CareofActive || ' ' || SETUP_BY from CareofSetup"))
        ' The saved care-of code is carried on the service-type payment row.
        Assert.Equal("Pathology 500 101", TestDatabase.Scalar("select ServiceType || ' ' || Payment || ' ' || CareOf from RegistrationPaymentOnServiceType"))
    End Sub

    <Fact>
    Public Sub ADiscountTypedForTheBillIsSpreadOverServiceTypesAndItems()
        TestDatabase.Fresh()
        AddServices()
        ' A 10 % Pathology limit is added to the Radiology one, so CBC can take at most 50 of its
        ' 500.
        TestDatabase.Scalar("insert into PatientUserDiscountLimit (UserName, ServiceFor, ServiceType, DiscountLimitP, OverallDiscountLimitP) values ('admin', 'Diagnostic', 'Pathology', '10', 10)")
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_AppointmentSinglePage
            LoadRegistration(form)
            FillPatient(form, "Rahima Begum")
            PickService(form, "CBC # Charge: 500")
            PickService(form, "X-Ray Chest # Charge: 800")
            ' 130 typed in the discount box: CBC takes its 10 % cap, the X-ray the rest.
            Part(Of TextBox)(form, "TextBoxDiscountAmount").Text = "130"
            ' 130 on a 1300 bill: Pathology is capped at 50, Radiology takes the remaining 80, and
            ' each item gets its type's share.
            Run(form, "SetServiceTypeDiscountAmount") ' as typing in the box does
            ' 1300 - 130 = 1170, so the whole net bill is paid.
            Part(Of TextBox)(form, "TextBoxReceivedAmount").Text = "1170"
            Run(form, "SetServiceTypePaymentAmount")
            Run(form, "ButtonAddNew_Click")
            Assert.Equal({"Do you want to Save?"}, prompts.Messages)
            Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        End Using
        Assert.Equal("1300 130 1170", TestDatabase.Scalar("select TotalRegistrationCharge || ' ' || DiscountAmount || ' ' || TotalPayment from Registration"))
        Assert.Equal("S001 500 50|S002 800 80", TestDatabase.Scalar("select group_concat(Description || ' ' || Amount || ' ' || ItemDiscountAmount, '|') from (select * from RegistrationItems order by Description)"))
        ' Payments follow the net amount of each type: 500 - 50 = 450 and 800 - 80 = 720, which
        ' add up to 1170.
        Assert.Equal("Pathology 500 50 450|Radiology 800 80 720", TestDatabase.Scalar("select group_concat(ServiceType || ' ' || Bill || ' ' || Discount || ' ' || Payment, '|') from (select * from RegistrationPaymentOnServiceType order by ServiceType)"))
    End Sub

    <Fact>
    Public Sub ANewServiceTypedAtTheDeskIsSetUpAndBilled()
        TestDatabase.Fresh()
        AddServices()
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_AppointmentSinglePage
            LoadRegistration(form)
            Part(Of TextBox)(form, "TextBoxNewServiceName").Text = "Lipid Profile"
            Part(Of ComboBox)(form, "ComboBoxNewServiceGroup").Text = "Biochemistry"
            Part(Of TextBox)(form, "TextBoxNewServiceAmount").Text = "1200"
            ' The new service is saved and billed without any confirmation prompt.
            Run(form, "ButtonAddNewService_Click")
            Assert.Empty(prompts.Messages)
            ' The new service gets the next code after S001 and S002 and becomes the only item on
            ' the bill, so the total is its 1200.
            Assert.Equal("S003 Lipid Profile 1200", Part(Of DataGridView)(form, "DataGridViewItemBill")("ServiceCode", 0).Value & " " & Part(Of DataGridView)(form, "DataGridViewItemBill")("Description", 0).Value & " " & Part(Of TextBox)(form, "TextBoxTotalRegistrationCharge").Text)
        End Using
        ' The new service is saved with the group typed at the desk as its type, the fee as typed,
        ' and status 1.
        Assert.Equal("Biochemistry 1200 1", TestDatabase.Scalar("select ServiceType || ' ' || ServiceFee || ' ' || ServiceStatus from ServiceSetup where ServiceCode = 'S003'"))
    End Sub

    <Fact>
    Public Sub AnOPDConsultationIsBilledAtTheFeeOfItsConsultancyType()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into DoctorSetup (DOCTOR_CODE, Doctor_Name, Doctor_Status, Doctor_Fee, DoctorActive, ServiceAvailableDays, DoctorRoomNo, Doctor_Department) values ('D01', 'Dr. Karim', 'Internal', 700, 'True', '1234567', '201', 'Medicine')")
        ' D01 has two consultancy types: New at 700 and Follow-up after 15 days at 400.
        TestDatabase.Scalar("insert into DoctorConsultancyFees (DoctorCode, ConsultancyType, DurationInDays, ConsultancyFees, ConsultancyStatus) values ('D01', 'New', 0, 700, '1'), ('D01', 'Follow-up', 15, 400, '1')")
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_AppointmentSinglePage
            ' The form's text is set before its Shown handler runs, so the form sets itself up for
            ' OPD consultations.
            form.Text = "OPD Registration"
            LoadRegistration(form)
            Run(form, "Appointment_Shown")
            ' The consultants as Load lists them: "Name (Status) # Charge: Fee".
            Local(form).Tables.Add("DoctorSetupConsultancy").Columns.AddRange({New DataColumn("Doctor_Name"), New DataColumn("DOCTOR_CODE"), New DataColumn("Doctor_Fee"), New DataColumn("ServiceAvailableDays"), New DataColumn("DoctorRoomNo"), New DataColumn("Doctor_Department")})
            ' As with the care-of list, the first row is blank with a fee of 0.
            Local(form).Tables("DoctorSetupConsultancy").Rows.Add("", "", "0", "", "", "")
            Local(form).Tables("DoctorSetupConsultancy").Rows.Add("Dr. Karim (Internal) # Charge: 700", "D01", "700", "1234567", "201", "Medicine")
            PopulateComboV2(Part(Of ComboBox)(form, "ComboBoxConsultency"), Local(form).Tables("DoctorSetupConsultancy"), "Doctor_Name", "DOCTOR_CODE")
            FillPatient(form, "Karim Mia")
            ' The consultant code is typed in, not picked, so the consultancy-type list belongs to
            ' D01.
            Part(Of TextBox)(form, "TextBoxConsultantCode").Text = "D01"
            Dim types As ComboBox = Part(Of ComboBox)(form, "ComboBoxConsultancyTypeWithFee")
            ' Type entries read "Type # Days # Fee". Picking Follow-up bills 400 instead of the
            ' listed 700.
            types.SelectedIndex = types.FindStringExact("Follow-up # 15 # 400")
            ' The item description drops the " # Charge" part of the list entry, and the room box
            ' takes the doctor's room, 201.
            Assert.Equal("Dr. Karim (Internal) 400 201", Part(Of DataGridView)(form, "DataGridViewItemBill")("Description", 0).Value & " " & Part(Of TextBox)(form, "TextBoxTotalRegistrationCharge").Text & " " & Part(Of TextBox)(form, "TextBoxRoomNumber").Text)
            Part(Of TextBox)(form, "TextBoxReceivedAmount").Text = "400"
            Run(form, "ButtonAddNew_Click")
            Assert.Equal({"Do you want to Save?"}, prompts.Messages)
            Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        End Using
        ' JobType C marks a consultation item. The Description holds the doctor code, and ItemNote
        ' holds the consultancy type.
        Assert.Equal("C D01 400 Follow-up", TestDatabase.Scalar("select JobType || ' ' || Description || ' ' || Amount || ' ' || ItemNote from RegistrationItems"))
        Assert.Equal("400 400", TestDatabase.Scalar("select TotalRegistrationCharge || ' ' || TotalPayment from Registration"))
    End Sub

    <Fact>
    Public Sub ServiceRemainListsTheDaysTestsWithoutReport()
        TestDatabase.Fresh()
        AddServices()
        TestDatabase.Scalar("insert into Patient (PatientId, PatientName) values ('26000001', 'Rahima Begum')")
        TestDatabase.Scalar("insert into Registration (TrackNumber, PatientID, EntryBy) values ('26000001', '26000001', 'admin')")
        ' Three items: CBC today, sample collected, no report; X-ray today, report done; X-ray
        ' three days ago, no report. Only the first is both from today and without a report.
        TestDatabase.Scalar("insert into RegistrationItems (TrackNumber, JobType, Description, AppointmentDate, SampleCollection, ReportGeneration) values ('26000001', 'T', 'S001', datetime('now', 'localtime'), '1', 0), ('26000001', 'T', 'S002', datetime('now', 'localtime'), '0', 1), ('26000001', 'T', 'S002', datetime('now', '-3 days'), '0', 0)")
        Dim rows As New List(Of String)
        ' The Forms timer ticks on the UI thread while the search form is open. It copies the
        ' search form's rows and closes it, so the click below can return.
        Using closer As New Timer With {.Interval = 100}, form As New PMS_AppointmentSinglePage
            AddHandler closer.Tick, Sub()
                                        For Each search As FormGeneralSearchWithOrder In Application.OpenForms.OfType(Of FormGeneralSearchWithOrder)().ToList()
                                            For Each row As DataGridViewRow In Part(Of DataGridView)(search, "DataGridView1").Rows
                                                ' The first five cells and the seventh are joined.
                                                ' The seventh shows Yes for the collected sample.
                                                rows.Add(String.Join(" ", row.Cells.Cast(Of DataGridViewCell).Take(5).Select(Function(c) c.Value)) & " " & row.Cells(6).Value)
                                            Next
                                            search.Close()
                                        Next
                                    End Sub
            ' The timer is started before the click, so it is already running when the search form
            ' opens.
            closer.Start()
            LoadRegistration(form)
            Run(form, "ButtonServiceRemain_Click")
        End Using
        ' Only today's CBC, which has no report, is listed. The X-ray with a report and the
        ' earlier X-ray are left out.
        Assert.Equal({"26000001 26000001 Rahima Begum S001 CBC Yes"}, rows)
    End Sub
    <Fact>
    Public Sub ThePatientMasterCreatesFindsAndHandsBackAPatient()
        TestDatabase.Fresh()
        ' The Gold card gives 10 % on Pathology, and the patient master offers it in its card type
        ' list.
        TestDatabase.Scalar("insert into PatientHealthCardFacility (HealthCardType, ServiceType, DiscountPercent) values ('Gold', 'Pathology', 10)")
        Dim id As String = Now.ToString("yy") & "000001"
        Using prompts As New Prompts(DialogResult.Yes), desk As New PMS_AppointmentSinglePage, filler As New Timer With {.Interval = 100}
            LoadRegistration(desk)
            ' New Patient on the registration form opens the patient master as a dialog; the
            ' receptionist fills it and saves, and the dialog hands the new ID back.
            AddHandler filler.Tick, Sub()
                                        Dim form As Patient = Application.OpenForms.OfType(Of Patient)().FirstOrDefault()
                                        ' The timer ticks from the moment it starts, so it waits
                                        ' until the patient form is open and visible.
                                        If form Is Nothing OrElse Not form.Visible Then Exit Sub
                                        ' Stopping first keeps a later tick from filling and
                                        ' saving the form again.
                                        filler.Stop()
                                        Part(Of TextBox)(form, "TextBoxPatientName").Text = "Rahima Begum"
                                        Part(Of ComboBox)(form, "ComboBoxPatientAgeYear").Text = "35"
                                        Part(Of ComboBox)(form, "ComboBoxPatientAgeMonth").Text = "0"
                                        Part(Of ComboBox)(form, "ComboBoxPatientAgeDay").Text = "0"
                                        Part(Of ComboBox)(form, "ComboBoxSex").Text = "F"
                                        Part(Of TextBox)(form, "TextBoxPatientPhone2").Text = "01711000000"
                                        Part(Of ComboBox)(form, "ComboBoxHealthCardType").SelectedIndex = Part(Of ComboBox)(form, "ComboBoxHealthCardType").FindStringExact("Gold")
                                        ' Any image is enough for the saved photo to be non-empty.
                                        Part(Of PictureBox)(form, "PictureBoxPatient").Image = New Bitmap(8, 8)
                                        Run(form, "ButtonSave_Click")
                                    End Sub
            filler.Start()
            ' The click returns only after the patient dialog has saved and closed, so the
            ' assertions below see the ID it handed back.
            Run(desk, "ButtonNewPatient_Click")
            Assert.Equal({"Do you want to save?"}, prompts.Messages)
            Assert.Equal(id & " Rahima Begum 01711000000", Part(Of TextBox)(desk, "TextBoxPatientId").Text & " " & Part(Of TextBox)(desk, "TextBoxPatientName").Text & " " & Part(Of TextBox)(desk, "TextBoxMobile").Text)
        End Using
        ' The card, the card flag 1, the 35-year age and a non-empty photo are all saved.
        Assert.Equal(id & " Rahima Begum F Gold 1 35 1", TestDatabase.Scalar("select PatientId || ' ' || PatientName || ' ' || PatientSex || ' ' || HealthCardType || ' ' || HealthCardAllowed || ' ' || (strftime('%Y', 'now') - strftime('%Y', PatientBirthDate)) || ' ' || (length(PatientImage) > 0) from Patient"))
        ' A registration row lets the master find the patient by track number.
        TestDatabase.Scalar("insert into Registration (TrackNumber, PatientID, TrackDate) values ('" & id & "', '" & id & "', datetime('now'))")
        TestDatabase.Scalar("insert into Patient (PatientId, PatientName) values ('" & Now.ToString("yy") & "000002', 'Rahim Uddin')")
        Using prompts As New Prompts(DialogResult.Yes), form As New Patient
            form.Show()
            ' The name search ignores case, so "rahim" finds both patients, in the order asserted.
            Part(Of TextBox)(form, "TextBoxSearchByPatientName").Text = "rahim"
            Run(form, "ButtonSearch_Click")
            Assert.Equal({"Rahim Uddin", "Rahima Begum"}, Part(Of DataGridView)(form, "DataGridView1").Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("PatientName").Value))
            Part(Of TextBox)(form, "TextBoxTrackNumber").Text = id
            Run(form, "ButtonSearchByTrackNo_Click")
            Assert.Equal(id & " Rahima Begum 01711000000 35", Part(Of TextBox)(form, "TextBoxPatientId").Text & " " & Part(Of TextBox)(form, "TextBoxPatientName").Text & " " & Part(Of TextBox)(form, "TextBoxPatientPhone2").Text & " " & Part(Of ComboBox)(form, "ComboBoxPatientAgeYear").Text)
            ' An edit updates the same patient; the ID card carries it with its barcode.
            Part(Of TextBox)(form, "TextBoxPatientName").Text = "Rahima Khatun"
            ' Saving after the edit updates the found patient rather than adding one, as the final
            ' count shows.
            Run(form, "ButtonSave_Click")
            Run(form, "ButtonPatientIDCard_Click")
            Dim card As CrystalDecisions.CrystalReports.Engine.ReportDocument = Part(Of Object)(Application.OpenForms.OfType(Of Report)().Last(), "CrystalReportViewer1").ReportSource
            ' The ID card report's first row carries the edited name and barcode image bytes.
            Assert.Equal("CrystalReportPMSPatientIDCard Rahima Khatun True", card.Name & " " & card.Tables(0).Rows(0)("PatientName") & " " & (TypeOf card.Tables(0).Rows(0)("PatientIDBarCode") Is Byte()))
            Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        End Using
        Assert.Equal(1L, TestDatabase.Scalar("select count(*) from Patient where PatientName = 'Rahima Khatun'"))
    End Sub
    <Fact>
    Public Sub APatientIdLoadsThePatientAndAnUnknownIdLeavesNothingOfIt()
        TestDatabase.Fresh()
        ' Rahima has no father, spouse, NID, care-of or card type recorded (nulls); Karim has.
        TestDatabase.Scalar("insert into Patient (PatientId, PatientName, PatientAddressLine1, PatientAddressLine2, PatientCity, PatientPoliceStation, PatientSex, PatientPhone2, EntryOn, PatientBirthDate, PatientFather, PatientSpouse, NID) values ('26000001', 'Rahima Begum', '', '', '', '', 'F', '017', datetime('now'), date('now', '-35 years'), null, null, null), ('26000002', 'Karim Mia', '', '', '', '', 'M', '018', datetime('now'), date('now', '-40 years'), 'Abdul Mia', 'Rina', '1990123')")
        ' The day and evening forms both run the same checks. They are built here, outside any
        ' Using, so each one is disposed at the end of its pass.
        For Each form As Form In {New PMS_AppointmentSinglePage, New PMS_AppointmentEvening}
            Using prompts As New Prompts(DialogResult.Yes)
                LoadRegistration(form)
                Dim id As TextBox = Part(Of TextBox)(form, "TextBoxPatientId")
                Dim Details As Func(Of String) = Function() String.Join("|", {"TextBoxPatientName", "TextBoxFather", "TextBoxSpouse", "TextBoxNID"}.Select(Function(n) Part(Of TextBox)(form, n).Text)) & "|" & String.Join("|", {"ComboBoxSex", "ComboBoxPatientAgeYear", "ComboBoxPatientType"}.Select(Function(n) Part(Of ComboBox)(form, n).Text))
                id.Text = "26000001"
                ' Null father, spouse and NID come out as empty boxes, and a found patient is
                ' typed Old.
                Assert.Equal("Rahima Begum||||F|35|Old", Details())
                id.Text = "26000002"
                ' A second ID replaces every field of the first patient.
                Assert.Equal("Karim Mia|Abdul Mia|Rina|1990123|M|40|Old", Details())
                ' An ID typed in full that no patient has: a new patient, nothing of Karim's stays.
                id.Text = "26000009"
                ' An unknown full ID empties every detail box and the age, and marks the patient
                ' New, with no message.
                Assert.Equal("||||||New", Details())
                Assert.Empty(prompts.Messages)
            End Using
            form.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub EachServicesRoomIsListedOnceAndWhole()
        TestDatabase.Fresh()
        AddServices()
        ' Room 10 is a prefix of room 101, so the test checks that each room stays whole in the
        ' list.
        TestDatabase.Scalar("update ServiceSetup set ServiceRoom = '10' where ServiceCode = 'S002'")
        For Each form As Form In {New PMS_AppointmentSinglePage, New PMS_AppointmentEvening}
            Using prompts As New Prompts(DialogResult.Yes)
                LoadRegistration(form)
                Run(form, "Appointment_Shown")
                PickService(form, "CBC # Charge: 500")
                PickService(form, "X-Ray Chest # Charge: 800")
                ' Rooms are joined by a single space in the order the services were picked.
                Assert.Equal("101 10", Part(Of TextBox)(form, "TextBoxRoomNumber").Text)
                ' A consultant in room 1 goes to the end too, leaving rooms 101 and 10 whole.
                Local(form).Tables.Add("DoctorSetupConsultancy").Columns.AddRange({New DataColumn("Doctor_Name"), New DataColumn("DOCTOR_CODE"), New DataColumn("Doctor_Fee"), New DataColumn("ServiceAvailableDays"), New DataColumn("DoctorRoomNo"), New DataColumn("Doctor_Department"), New DataColumn("AppointmentMaxLimitPerDay")})
                Local(form).Tables("DoctorSetupConsultancy").Rows.Add("", "", "0", "", "", "", "0")
                Local(form).Tables("DoctorSetupConsultancy").Rows.Add("Dr. Karim (Internal) # Charge: 700", "D01", "700", "1234567", "1", "Medicine", "20")
                PopulateComboV2(Part(Of ComboBox)(form, "ComboBoxConsultency"), Local(form).Tables("DoctorSetupConsultancy"), "Doctor_Name", "DOCTOR_CODE")
                ' Index 0 is the blank row, so index 1 is the consultant.
                Part(Of ComboBox)(form, "ComboBoxConsultency").SelectedIndex = 1
                ' The consultant's room 1 is added at the end, and rooms 101 and 10 stay as they
                ' were.
                Assert.Equal("101 10 1", Part(Of TextBox)(form, "TextBoxRoomNumber").Text)
                Assert.Empty(prompts.Messages)
            End Using
            form.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub AnAppointmentIsEditedPaidReprintedAndVoided()
        TestDatabase.Fresh()
        AddServices()
        TestDatabase.Scalar("insert into Patient (PatientId, PatientName, PatientSex, PatientPhone2, PatientBirthDate) values ('26000001', 'Rahima Begum', 'F', '01711000000', date('now', '-35 years'))")
        ' The track was billed 500 with 300 paid, so 200 is owed when the edit form opens it.
        TestDatabase.Scalar("insert into Registration (TrackNumber, PatientID, TrackDate, EntryBy, TotalRegistrationCharge, DiscountAmount, TotalPayment) values ('26000001', '26000001', datetime('now'), 'admin', 500, 0, 300)")
        TestDatabase.Scalar("insert into RegistrationItems (TrackNumber, JobType, Description, Amount, ItemDiscountAmount, AppointmentDate) values ('26000001', 'T', 'S001', 500, 0, date('now'))")
        TestDatabase.Scalar("insert into RegistrationPayments (TrackNumber, PaymentOn, PaymentAmount, PaymentType, EntryBy) values ('26000001', datetime('now'), 300, 'Cash', 'admin')")
        TestDatabase.Scalar("insert into RegistrationPaymentOnServiceType (TrackNumber, ServiceType, ServiceQuantity, Bill, Discount, Payment) values ('26000001', 'Pathology', 1, 500, 0, 300)")
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_EditAppointment
            form.Show()
            Run(form, "PMS_EditAppointment_Shown")
            ' Typing the track number loads the registration. Change shows 300 paid minus 500
            ' billed, which is -200.
            Part(Of TextBox)(form, "TextBoxLastTrackNumber").Text = "26000001"
            Assert.Equal("Rahima Begum 1 300 500 -200", Part(Of TextBox)(form, "TextBoxPatientName").Text & " " & Part(Of DataGridView)(form, "DataGridView2").Rows.Count & " " & Part(Of TextBox)(form, "TextBoxAdvance").Text & " " & Part(Of TextBox)(form, "TextBoxTotalBill").Text & " " & Part(Of TextBox)(form, "TextBoxChangeAmount").Text)
            ' An X-ray is added, 100 off, and the rest is paid.
            Dim services As ComboBox = Part(Of ComboBox)(form, "ComboBoxDescription")
            services.SelectedIndex = services.FindStringExact("X-Ray Chest")
            ' The X-ray is added to the bill: 500 + 800 = 1300, in two rows.
            Run(form, "ButtonAdd_Click")
            Assert.Equal("1300 2", Part(Of TextBox)(form, "TextBoxTotalRegistrationCharge").Text & " " & Part(Of DataGridView)(form, "DataGridView1").Rows.Count)
            Part(Of DataGridView)(form, "DataGridView1")("Discount", 1).Value = 100
            ' 300 already paid plus 900 received settles the 1200 net bill, so change is 0.
            Part(Of TextBox)(form, "TextBoxReceivedAmount").Text = "900"
            Assert.Equal("1200 0", Part(Of TextBox)(form, "TextBoxTotalBill").Text & " " & Part(Of TextBox)(form, "TextBoxChangeAmount").Text)
            Part(Of CheckBox)(form, "CheckBoxShowRegistration").Checked = True
            ' The update is confirmed, then the receipt is shown.
            Run(form, "ButtonAddNew_Click")
            Run(form, "ButtonShowReceipt_Click")
            ' The receipts as they were and as they are: items, net bill, paid.
            Assert.Equal({"Money Recipt - Before Edit: CBC 500 300", "Money Recipt - After Edit: CBC X-Ray Chest 1200 1200", "Money Receipt: CBC X-Ray Chest 1200 1200"}, Application.OpenForms.OfType(Of Report)().Select(Function(f) Receipt(f)))
            Assert.Equal("1300 100 1200", TestDatabase.Scalar("select TotalRegistrationCharge || ' ' || DiscountAmount || ' ' || TotalPayment from Registration"))
            ' The 100 discount shows on the bill and on the Radiology type, while both items keep
            ' an item discount of 0.
            Assert.Equal("S001 500 0|S002 800 0", TestDatabase.Scalar("select group_concat(Description || ' ' || Amount || ' ' || ItemDiscountAmount, '|') from (select * from RegistrationItems order by Description)"))
            ' The 300 paid at the desk stays on Pathology; the 900 pays its rest and the X-ray.
            Assert.Equal("Pathology 500 0 500|Radiology 800 100 700", TestDatabase.Scalar("select group_concat(ServiceType || ' ' || Bill || ' ' || Discount || ' ' || Payment, '|') from (select * from RegistrationPaymentOnServiceType order by ServiceType)"))
            ' The earlier payment stays, and the new one is added as its own row.
            Assert.Equal("300|900", TestDatabase.Scalar("select group_concat(PaymentAmount, '|') from (select * from RegistrationPayments order by PaymentAmount)"))
            Run(form, "ButtonVoid_Click")
            Assert.Equal({"Do you want to update?", "Do you want to void this registration?"}, prompts.Messages)
            ' The void receipt shows a net bill of 0 while still listing the 1200 paid.
            Assert.Equal("Money Receipt - Void: CBC X-Ray Chest 0 1200", Receipt(Application.OpenForms.OfType(Of Report)().Last()))
            Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        End Using
        ' A voided registration keeps its row, with its charges set to 0 and marked suspended.
        Assert.Equal("0 0 1", TestDatabase.Scalar("select TotalRegistrationCharge || ' ' || DiscountAmount || ' ' || TemporarySuspended from Registration"))
        ' Each item is kept with its amount set to 0 and the note VOID.
        Assert.Equal("0 VOID|0 VOID", TestDatabase.Scalar("select group_concat(Amount || ' ' || ItemNote, '|') from RegistrationItems"))
    End Sub
End Class
