Imports System.Reflection

''' <summary>
''' Hospital report screen (FilterPatientManagement). Its Load lists the reports; ReportOperation runs
''' the licence check (FilterExit) before it builds a report's query and ends the program when the
''' check fails, as it does here. So the form's own handlers are called up to that check, and each
''' report's query is the command text ReportOperation builds for it (FilterPatientManagement.ReportOperation.vb,
''' line given), run the way it runs it, on visits registered through InsertRegistration.
''' </summary>
Public Class HospitalReportsTests
    ''' <summary>
    ''' DayFrom is today's midnight and DayTo is one second before the next midnight, so every stamp
    ''' written below as Day plus a time of day falls inside the range and nothing from yesterday or
    ''' tomorrow does. Both are read once, when the class is first used.
    ''' </summary>
    Private Shared ReadOnly DayFrom As Date = Today
    Private Shared ReadOnly DayTo As Date = Today.AddDays(1).AddSeconds(-1)
    ''' <summary>
    ''' Day is the date in year-month-day form. The seeding SQL appends times such as " 09:00:00" to
    ''' it, and the monthly statement's rows are matched by whether they start with it.
    ''' </summary>
    Private Shared ReadOnly Day As String = Today.ToString("yyyy-MM-dd")

    ''' <summary>
    ''' Reads a property of any visibility by name through reflection and casts it to T. A wrong
    ''' name makes GetProperty return Nothing and the call fail with a NullReferenceException, and a
    ''' wrong T makes DirectCast throw InvalidCastException.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    ''' <summary>
    ''' Calls a non-public instance handler by name, with the form as sender and EventArgs.Empty, in
    ''' place of the event that would raise it. A public handler is not found by these flags.
    ''' Anything the handler throws arrives wrapped in a TargetInvocationException from Invoke.
    ''' </summary>
    Private Shared Sub Handler(ByVal form As Object, ByVal name As String)
        form.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {form, EventArgs.Empty})
    End Sub

    ''' <summary>The report's command text with {F} and {T} the range as ReportOperation writes it (CStr of each date), filled into "Reports".</summary>
    Private Shared Function Report(ByVal text As String) As DataTable
        ' CStr formats each date with the current culture, so the text reaches the server as the
        ' thread's culture writes it. The procedure must be able to read that form.
        SqlText = text.Replace("{F}", CStr(DayFrom)).Replace("{T}", CStr(DayTo))
        ' The command, the adapter and the DataSet are shared module-level objects, so each Report
        ' call replaces the select command that the previous call or Register left on da.
        cmd = Conn.CreateCommand()
        cmd.CommandText = SqlText
        da.SelectCommand = cmd
        ' Fill into an existing table adds the new rows to the old ones, so the previous result is
        ' removed first. Without this, a second report would return the first one's rows as well.
        If ds.Tables("Reports") IsNot Nothing Then ds.Tables.Remove("Reports")
        Try
            ' On failure, the exception message becomes the final SQL after the dates are put in,
            ' and the provider's error is kept as the inner exception. A broken report then shows
            ' the exact command that was sent.
            da.Fill(ds, "Reports")
        Catch ex As Exception
            Throw New Exception(SqlText, ex)
        End Try
        Return ds.Tables("Reports")
    End Function

    Private Shared Function Rows(ByVal table As DataTable, ByVal ParamArray columns() As String) As String()
        ' Flattens each row into the named columns joined by single spaces, in the order given,
        ' and keeps the query's row order. Convert.ToString turns DBNull into an empty string,
        ' which is why the second visit's registration row ends in "300 " when it has no care-of
        ' name.
        Return table.Rows.Cast(Of DataRow)().Select(Function(r) String.Join(" ", columns.Select(Function(c) Convert.ToString(r(c))))).ToArray()
    End Function

    ''' <summary>
    ''' A visit saved through the program's registration path, InsertRegistration, as
    ''' PMS_AppointmentSinglePage.SaveRecordAndPrint.vb:107 sends it: items are (job type, code, amount).
    ''' </summary>
    Private Shared Function Register(ByVal name As String, ByVal sex As String, ByVal age As String, ByVal paid As Decimal, ByVal discount As Decimal,
                                     ByVal items As (Job As String, Code As String, Amount As Decimal)(), Optional ByVal careOf As String = "",
                                     Optional ByVal healthCard As String = "", Optional ByVal referredBy As String = "") As String
        ' Builds one multi-row INSERT with a row per item, as text. The quoted '@TrackNumber' is
        ' literal text inside the string and not a parameter of this command. Each item gets
        ' discount 0, today's date at midnight, a 10:00 AM slot and '0' flags. For
        ' ("T","S001",500D), the row reads ('@TrackNumber','T','S001',500,0,'<Day>
        ' 00:00:00','10:00 AM','0','0','').
        Dim itemSql As String = "INSERT INTO RegistrationItems ([TrackNumber],[JobType],[Description],[Amount],[ItemDiscountAmount],[AppointmentDate],[AppointmentTime],[SampleCollection],[ReportGeneration],[ItemNote]) VALUES " &
            String.Join(",", items.Select(Function(i) "('@TrackNumber','" & i.Job & "','" & i.Code & "'," & i.Amount & ",0,'" & Day & " 00:00:00','10:00 AM','0','0','')"))
        ' Builds one bill row per item. Job "C" is billed as Consultancy, and any other job takes
        ' its ServiceType from ServiceSetup by code, so Seed must run before Register or the
        ' lookup finds nothing. Each row bills the item amount with zero discount and payment and
        ' carries the same care-of.
        Dim billSql As String = "INSERT INTO RegistrationPaymentOnServiceType (TrackNumber, ServiceType, ServiceQuantity, Bill, Discount, Payment, PaymentOn, EntryBy, CareOf, PaymentType) VALUES " &
            String.Join(",", items.Select(Function(i) "('@TrackNumber','" & If(i.Job = "C", "Consultancy", CStr(TestDatabase.Scalar("select ServiceType from ServiceSetup where ServiceCode='" & i.Code & "'"))) & "',1," & i.Amount & ",0,0,'@EntryOn','admin','" & careOf & "','Cash')"))
        ' The eleven "?" placeholders are positional. District, payment type, registration type
        ' and patient type are fixed literals, so every visit made here is a new cash OPD
        ' registration.
        SqlText = "exec InsertRegistration @PatientId='', @EntryBy='admin', @TotalRegistrationCharge=?, @PaymentAmount=?, @ReferredBy=?, @DiscountAmount=?, @CareOf=?, @ItemSql=?, @ServiceTypeBillSql=?, @PatientTrackAge=?, @PatientName=?, @HealthCard=?, @District='Dhaka', @Sex=?, @PaymentType='Cash', @RegistrationType='OPD', @PatientType='New'"
        cmd = Conn.CreateCommand()
        cmd.CommandText = SqlText
        ' The values are bound by position, so this array's order must match the placeholders'
        ' order in SqlText exactly. Swapping two entries sends one value in the other's place
        ' without any error. The total charge is the sum of the item amounts, for example 300 +
        ' 700 = 1000 for the second visit, sent with 600 paid and 100 discount.
        For Each value As Object In {items.Sum(Function(i) i.Amount), paid, referredBy, discount, careOf, itemSql, billSql, age, name, healthCard, sex}
            cmd.Parameters.AddWithValue("?", value)
        Next
        da.SelectCommand = cmd
        Dim table As New DataTable
        ' The procedure's result is read through Fill into a fresh table. Its first cell is
        ' returned as the new visit's track number, and an empty result makes Rows(0) throw.
        da.Fill(table)
        Return CStr(table.Rows(0)(0))
    End Function

    ''' <summary>
    ''' Gives each test a fresh database and the reference rows that Register and the assertions
    ''' rely on. S001 is the Pathology CBC in the Laboratory group, and S002 is the Radiology X-ray
    ''' in the Imaging group. It also adds doctor D01, care-of C01 and the two active departments
    ''' that the lab work sheet offers.
    ''' </summary>
    Private Shared Sub Seed()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into ServiceSetup (ServiceCode, ServiceType, ServiceGroup, ServiceTitle, ServiceFee) values ('S001', 'Pathology', 'Laboratory', 'CBC', 500), ('S002', 'Radiology', 'Imaging', 'X-Ray Chest', 700)")
        TestDatabase.Scalar("insert into DoctorSetup (DOCTOR_CODE, Doctor_Name) values ('D01', 'Dr. Hasan')")
        TestDatabase.Scalar("insert into CareofSetup (CAREOF_CODE, CAREOF_NAME_DISPLAY) values ('C01', 'Green Pharmacy')")
        TestDatabase.Scalar("insert into Department (Name, Active) values ('Laboratory', 1), ('Imaging', 1)")
    End Sub

    ''' <summary>
    ''' Two visits of the day: Rahima (35, F) in the morning for a CBC, paid in full, sent by the care-of
    ''' C01 with a health card; Karim (8, M) in the evening for a consultation and an X-ray, referred by
    ''' D01, 100 off and 300 of 900 still due. Each payment is dated with its visit.
    ''' </summary>
    Private Shared Function Visits() As (Rahima As String, Karim As String)
        Seed()
        ' The first visit has one 500 test paid in full, so it ends with net 500 and due 0.
        Dim rahima As String = Register("Rahima Begum", "F", "0350000", 500, 0, {("T", "S001", 500D)}, careOf:="C01", healthCard:="HC-17")
        ' The second visit has a 300 consultancy with D01 and a 700 X-ray. It has a total charge
        ' of 1000, a discount of 100, a net bill of 900 and 600 paid, which leaves 300 due.
        Dim karim As String = Register("Karim Mia", "M", "0080000", 600, 100, {("C", "D01", 300D), ("T", "S002", 700D)}, referredBy:="D01")
        ' The registration times are pinned to 09:00 and 15:30 of today so that the
        ' morning/evening split and the noon cut-off later on do not depend on when the test runs.
        TestDatabase.Scalar("update Registration set EntryOn = '" & Day & " 09:00:00' where TrackNumber = '" & rahima & "'")
        TestDatabase.Scalar("update Registration set EntryOn = '" & Day & " 15:30:00' where TrackNumber = '" & karim & "'")
        ' Must follow the two updates above. Each payment row and service-type bill row takes its
        ' visit's EntryOn through a correlated subquery, so date-filtered payment and bill reports
        ' see them at 09:00 and 15:30 as well.
        TestDatabase.Scalar("update RegistrationPayments set PaymentOn = (select EntryOn from Registration r where r.TrackNumber = RegistrationPayments.TrackNumber)")
        TestDatabase.Scalar("update RegistrationPaymentOnServiceType set EntryOn = (select EntryOn from Registration r where r.TrackNumber = RegistrationPaymentOnServiceType.TrackNumber)")
        Return (rahima, karim)
    End Function

    ''' <summary>After the visits: Karim pays 200 more by card to the cashier, Rahima is refunded 100, Karim is
    ''' admitted to Surgery and pays his bed and medicine, D01 is paid his fee and the store is paid.</summary>
    Private Shared Function Payments() As (Rahima As String, Karim As String)
        ' Starts from Visits, so the database is reseeded with the two visits before these later
        ' events are added.
        Dim v = Visits()
        ' The second visit gets 200 more by card, entered by 'cashier' at 16:00. The refund to the
        ' first visit is stored as a payment of -100 at 17:00, so admin's payments sum to 500 +
        ' 600 - 100 = 1000.
        TestDatabase.Scalar("insert into RegistrationPayments (TrackNumber, PaymentOn, PaymentAmount, PaymentType, EntryBy) values ('" & v.Karim & "', '" & Day & " 16:00:00', 200, 'Card', 'cashier'), ('" & v.Rahima & "', '" & Day & " 17:00:00', -100, 'Cash', 'admin')")
        TestDatabase.Scalar("insert into PatientManagementCharges (ItemStatus, ItemChargeType, ItemName) values (1, 'Accommodation', 'Bed Charge'), (1, 'Medicine', 'Paracetamol')")
        ' The second visit is admitted to Surgery at 16:30. Its accommodation master total of 1200
        ' equals the two charge lines below, 1000 for the bed and 200 for medicine.
        TestDatabase.Scalar("insert into AccommodationAllocation (TrackNumber, EntryOn, Unit) values ('" & v.Karim & "', '" & Day & " 16:30:00', 'Surgery')")
        TestDatabase.Scalar("insert into AccommodationPaymentMaster (TrackNumber, EntryBy, EntryOn, AccommodationFrom, TotalPayment, PaymentType) values ('" & v.Karim & "', 'admin', '" & Day & " 18:00:00', 'A1', 1200, 'Cash')")
        TestDatabase.Scalar("insert into AccommodationPayment (ReceivedOn, TrackNumber, AccommodationFrom, Amount, ReceivedBy, ChargeItem) values ('" & Day & " 18:00:00', '" & v.Karim & "', 'A1', 1000, 'admin', 'Bed Charge'), ('" & Day & " 18:00:00', '" & v.Karim & "', 'A1', 200, 'admin', 'Paracetamol')")
        ' The doctor's referral fee of 50 on S002 is paid at 19:00, and the store expense of 80 is
        ' dated at noon. All of these events fall inside today's range.
        TestDatabase.Scalar("insert into RFPaymentsDoctor (TrackNumber, PaymentDate, RFAmountPaid, ServiceCode) values ('" & v.Karim & "', '" & Day & " 19:00:00', 50, 'S002')")
        TestDatabase.Scalar("insert into PatientManagementExpenses (ExpenseFor, ExpenseAmount, ExpenseDate, ExpenseBy, ExpenseDescription, EntryBy) values ('Stationery', 80, '" & Day & " 12:00:00', 'Store', 'Paper', 'admin')")
        Return v
    End Function

    ''' <summary>
    ''' Covers the report list of the form and the registration, service, appointment and summary
    ''' reports run on the two visits.
    ''' </summary>
    <Fact>
    Public Sub RegistrationReportsListCountAndGroupTheDaysVisits()
        Dim v = Visits()
        Dim rahima As String = v.Rahima, karim As String = v.Karim
        ' The catalogue is replaced with four reports. The refund report is in the user's access
        ' list but belongs to the Administrator tier, and the hotel report belongs to another
        ' module and is not in the list. So only the first two are expected in the grid.
        TestDatabase.Scalar("delete from AlnoLiaReports; insert into AlnoLiaReports values ('Patient Registration', 'Patient Registration', 1, '1', 'Patient Management', 'Normal User'), " &
            "('Department Lab Work Sheet', 'Lab Work Sheet', 1, '2', 'Patient Management', 'Normal User'), ('PMS Refund', 'Refund', 1, '3', 'Patient Management', 'Administrator'), " &
            "('Hotel Sales', 'Hotel Sales', 1, '4', 'Hotel Management', 'Normal User')")
        ' The access list is the report names joined by '#'. Both values are shared settings that
        ' the form reads, so they are reset after the form is used.
        UserReportAccess = "Patient Registration#Department Lab Work Sheet#PMS Refund"
        UserType = "Normal User"
        Using form As New FilterPatientManagement
            ' Load lists the module's reports of the user's tier that the user may open.
            Handler(form, "FilterPatientManagement_Load")
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            Assert.Equal({"Patient Registration", "Lab Work Sheet"}, grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("ReportTitle").Value)))
            ' After Load, the form's caption is the first listed report's name.
            Assert.Equal("Patient Registration", form.Text)
            ' Picking a report makes it current; the lab work sheet offers the departments.
            grid.CurrentCell = grid("ReportTitle", 1)
            ' The selection handler is called directly after the current cell moves to the second
            ' row. It renames the form and fills the party box with the active departments in name
            ' order.
            Handler(form, "DataGridView1_SelectionChanged")
            Assert.Equal("Department Lab Work Sheet", form.Text)
            Assert.Equal({"Imaging", "Laboratory"}, Part(Of ComboBox)(form, "ComboBoxParty").Items.Cast(Of Object)().Select(Function(i) CStr(i)))
        End Using
        ' The access list is cleared so later tests do not inherit this user's report rights.
        UserReportAccess = ""
        ' :73 Patient Registration, :63 Registration Dues Only.
        Assert.Equal({rahima & " Rahima Begum 500 0 500 500 0 Green Pharmacy", karim & " Karim Mia 1000 100 900 600 300 "},
                     Rows(Report("exec spPatientRegistration '{F}','{T}'"), "TrackNumber", "PatientName", "TotalRegistrationCharge", "DiscountAmount", "NetBill", "TotalPayment", "DueAmount", "CareOfName"))
        ' The '5' option keeps only visits with a due amount, so only the second visit appears,
        ' with its 300 and its referring doctor.
        Assert.Equal({karim & " 300 Dr. Hasan"}, Rows(Report("exec spPatientRegistration '{F}','{T}','5'"), "TrackNumber", "DueAmount", "ReferredByName"))
        ' :468 the money receipts of the range's registrations, one row per item.
        Assert.Equal({rahima & " S001 500 0", karim & " D01 900 300", karim & " S002 900 300"}, Rows(Report("exec spPatientRegistrationReport '',0,'{F}','{T}'"), "TrackNumber", "ServiceCode", "NetBill", "DueAmount"))
        ' :142/:143 by age group, the day's and the evening's.
        Assert.Equal({"5-14 M 1", "25-44 F 1"}, Rows(Report("exec [spPatientRegistrationByAgeGroup] '{F}','{T}'"), "AgeGroup", "PatientSex", "NumberOfPatient"))
        Assert.Equal({"5-14 M 1 900"}, Rows(Report("exec [spPatientRegistrationByAgeGroupEvening] '{F}','{T}'"), "AgeGroup", "PatientSex", "NumberOfPatient", "NetBill"))
        ' :109 by service type; :42/:43 appointments by service and by test type.
        Assert.Equal({"Consultancy Dr. Hasan 300", "Pathology CBC 500", "Radiology X-Ray Chest 700"},
                     Rows(Report("exec spPatientServiceTypeServices '{F}','{T}'"), "ServiceType", "ServiceTitle", "Amount"))
        Assert.Equal({"CBC 1", "Dr. Hasan 1", "X-Ray Chest 1"}, Rows(Report("exec spTestServiceAppointment '{F}','{T}'"), "ServiceTitle", "NumberOfAppointment"))
        Assert.Equal({"Consultancy 1 300", "Pathology 1 500", "Radiology 1 700"}, Rows(Report("exec spTestTypeAppointment '{F}','{T}'"), "ServiceType", "NumberOfServices", "Amount"))
        ' :87 the lab work sheet of one department; :101 the doctor's appointments.
        Assert.Equal({rahima & " Rahima Begum CBC"}, Rows(Report("exec spPatientSearch '{F}','{T}',98,0,'Laboratory'"), "TrackNumber", "PatientName", "ServiceTitle"))
        Assert.Equal({"Dr. Hasan Karim Mia 300"}, Rows(Report("exec spDoctorAppointment '{F}','{T}',''"), "Doctor_Name", "PatientName", "Amount"))
        ' :108 health cards with their care-of; :103 new and returning patients.
        Assert.Equal({"HC-17 Green Pharmacy 500"}, Rows(Report("exec spPatientHealthCardWithCareOf '{F}','{T}'"), "HealthCard", "CareOfName", "NetBill"))
        ' Both patients were registered here as new, so the two patients are counted as 2 new and
        ' 0 returning.
        Assert.Equal({"2 2 0"}, Rows(Report("exec spAnalysisNumberofPatient '{F}','{T}'"), "NumberOfPatient", "NewPatient", "OldPatient"))
        ' :39 one service's sales (a test, a doctor); :41 per service; :82 the day's bills and payments.
        Assert.Equal({"CBC 1 500"}, Rows(Report("exec spReportWiseDateWisePaymentReport '{F}','{T}','S001','Test'"), "ServiceTitle", "NumberOfService", "NetAmount"))
        Assert.Equal({"Dr. Hasan 1 300"}, Rows(Report("exec spReportWiseDateWisePaymentReport '{F}','{T}','D01','Consultency'"), "ServiceTitle", "NumberOfService", "NetAmount"))
        Assert.Equal({"Consultancy 1 300", "Pathology 1 500", "Radiology 1 700"}, Rows(Report("exec spPatientServiceWiseSummary '{F}','{T}'"), "ServiceType", "NumberOfService", "Amount"))
        ' The totals are 500 + 1000 = 1500 charged, 100 discount, 1400 net, 500 + 600 = 1100 paid
        ' and 300 due, over 2 patients.
        Assert.Equal({"2 1500 100 1400 1100 300"}, Rows(Report("exec [spAnalysisPatientPayment] @DateFrom='{F}',@DateTo='{T}'"), "NumberOfPatient", "TotalRegistrationCharge", "DiscountAmount", "NetBill", "TotalPayment", "DueAmount"))
        ' :111/:113 the service-type bills, per bill and per type; :114 the health services record per visit.
        Assert.Equal(3, Report("exec spPatientRegistrationPaymentOnServiceType '{F}','{T}','',1").Rows.Count)
        Assert.Equal({"Consultancy 1 300", "Pathology 1 500", "Radiology 1 700"}, Rows(Report("exec spPatientRegistrationPaymentOnServiceType '{F}','{T}','',3"), "ServiceType", "NumberOfPatient", "Bill"))
        Assert.Equal({"Rahima Begum Pathology 500", "Karim Mia Consultancy, Radiology 1000"}, Rows(Report("exec spPatientRegistrationPaymentOnServiceType '{F}','{T}','',4"), "PatientName", "ServiceType", "Bill"))
        ' :152 OPD summary of the user; :144 B2B registrations.
        Assert.Equal({"admin 2 1400 1100"}, Rows(Report("exec [spPatientRegistration] '{F}','{T}','113','admin'"), "EntryBy", "NumberOfPatient", "NetBill", "TotalPayment"))
        ' The B2B link is made only for the second visit, so only that visit appears under the
        ' client.
        TestDatabase.Scalar("insert into PatientB2BTrackNumber (TrackNumber, B2BClient) values ('" & karim & "', 'Acme Ltd')")
        Assert.Equal({karim & " Acme Ltd"}, Rows(Report("exec spPatientRegistration '{F}','{T}','4'"), "TrackNumber", "B2BClient"))
    End Sub
    ''' <summary>
    ''' Covers payment, refund, charge, accommodation and per-user revenue reports on top of the
    ''' payments seeded by Payments.
    ''' </summary>
    <Fact>
    Public Sub PaymentReportsTotalWhatWasTakenRefundedAndPaidOut()
        Dim v = Payments()
        ' :30 Registration Payments, detailed and (Summary ticked) per receiver.
        Assert.Equal({v.Rahima & " 500 admin", v.Karim & " 600 admin", v.Karim & " 200 cashier", v.Rahima & " -100 admin"},
                     Rows(Report("exec spPatientPayment '{F}','{T}',False"), "TrackNumber", "PaymentAmount", "EntryBy"))
        ' In the summary, admin's three payments net to 500 + 600 - 100 = 1000, and cashier has
        ' one of 200.
        Assert.Equal({"admin 3 1000", "cashier 1 200"}, Rows(Report("exec spPatientPayment '{F}','{T}',True"), "EntryBy", "NumberOfPayment", "PaymentAmount"))
        ' :123 payments and refunds of every user; :124 a user other than the administrator sees his own.
        Assert.Equal({"500 0", "600 0", "0 100", "200 0"}, Rows(Report("exec spPatientPaymentAndRefund '{F}','{T}'"), "Payment", "Refund"))
        Assert.Equal({v.Karim & " 200 Card"}, Rows(Report("exec spPatientPaymentAndRefund '{F}','{T}','cashier'"), "TrackNumber", "Payment", "PaymentType"))
        ' :127 PMS Refund (PMS_spRecords).
        Assert.Equal({"Rahima Begum 100"}, Rows(Report("Exec PMS_spRecords @RecordName='PMS_PatientRefund', @DateFrom='{F}', @DateTo='{T}', @Administrator=1, @EntryBy='Asd', @TrackNo='', @ID='', @ReceiptNumber=''"), "PatientName", "RefundAmount"))
        ' :104 charge collection book, detailed and summary; :106 distribution book.
        Assert.Equal({"Bed Charge Accommodation Surgery 1000", "Paracetamol Medicine Surgery 200"}, Rows(Report("exec spPatientChargeCollection '{F}','{T}',False"), "ChargeItem", "ChargeType", "Department", "Amount"))
        Assert.Equal({"Bed Charge 1 1000", "Paracetamol 1 200"}, Rows(Report("exec spPatientChargeCollection '{F}','{T}',True"), "ChargeItem", "NumberOfCharge", "Amount"))
        Assert.Equal({"Karim Mia D01 Doctor RF X-Ray Chest 50"}, Rows(Report("exec spPatientChargeDistribution '{F}','{T}'"), "PatientName", "ChargeItem", "ChargeType", "Department", "Amount"))
        ' :91 discounts; :77 accommodation payments; :462 the accommodation invoices of Registration Payments.
        Assert.Equal({v.Karim & " 1000 100 900"}, Rows(Report("exec spPatientDiscount @DateFrom='" & DayFrom & "',@DateTo='" & DayTo & "'"), "TrackNumber", "TotalRegistrationCharge", "DiscountAmount", "NetBill"))
        Assert.Equal({"Karim Mia A1 1200 Cash"}, Rows(Report("exec spAccommodationPayments @DateFrom='{F}',@DateTo='{T}'"), "PatientName", "AccommodationFrom", "TotalPayment", "PaymentType"))
        ' Each invoice line carries the accommodation total of 1200 beside its own amount.
        Assert.Equal({"Bed Charge 1000 1200", "Paracetamol 200 1200"}, Rows(Report("exec spPatientRegistrationAccommodationInv '','all','{F}','{T}'"), "ChargeItem", "Amount", "TotalPayment"))
        ' :40 user-wise sale; :120 user-wise revenue and expense; :119 bills received and discounts per user.
        Assert.Equal({"CBC 500", "Dr. Hasan 300", "X-Ray Chest 700"}, Rows(Report("exec spUserWiseSale '{F}','{T}','admin'"), "ServiceTitle", "Amount"))
        ' Admin's revenue is the registration payments 500 + 600 - 100 plus the accommodation
        ' payment of 1200, which makes 2200. Less the 80 expense, that gives 2120. The doctor's
        ' fee of 50 is not counted here.
        Assert.Equal({"admin 2200 80 2120", "cashier 200 0 200"}, Rows(Report("exec spPMSUserWiseRevenueExpense '{F}','{T}'"), "UserName", "Revenue", "Expense", "NetAmount"))
        ' The discount of 100 sits on the second visit's 600 payment, and the refund shows as -100
        ' received.
        Assert.Equal({"admin 500 0", "admin 600 100", "admin -100 0", "cashier 200 0"}, Rows(Report("exec spPatientRegistrationPayments '{F}','{T}'"), "EntryBy", "BillReceived", "DiscountAmount"))
        ' :76/:78/:130/:131/:132/:135 the admitted patient's records: admission, charges, per charge type, medicine, total bill, per item.
        Assert.Equal({"Karim Mia Surgery 1200"}, Rows(Report("exec spPatientAccommodationRecords @DateFrom='{F}',@DateTo='{T}',@TrackNumber='',@ReportOption=0"), "PatientName", "Department", "TotalPayment"))
        Assert.Equal({"Bed Charge Accommodation Surgery 1000", "Paracetamol Medicine Surgery 200"}, Rows(Report("exec spPatientAccommodationRecords @DateFrom='{F}',@DateTo='{T}',@TrackNumber='',@ReportOption=1"), "ChargeItem", "ItemChargeType", "Department", "Amount"))
        Assert.Equal({"[Accommodation] 1000", "[Medicine] 200"}, Rows(Report("exec spPatientAccommodationRecords @DateFrom='{F}',@DateTo='{T}',@TrackNumber='',@ReportOption=2"), "ServiceType", "Amount"))
        Assert.Equal({"Paracetamol 200"}, Rows(Report("exec spPatientAccommodationRecords @DateFrom='{F}',@DateTo='{T}',@TrackNumber='',@ReportOption=3"), "ChargeItem", "Amount"))
        Assert.Equal({"Karim Mia 2 1200 1200"}, Rows(Report("exec spPatientAccommodationRecords @DateFrom='{F}',@DateTo='{T}',@TrackNumber='',@ReportOption=4"), "PatientName", "NumberOfCharge", "TotalBill", "TotalPayment"))
        Assert.Equal({"Bed Charge 1000", "Paracetamol 200"}, Rows(Report("exec spPatientAccommodationRecords '{F}','{T}','',5"), "ChargeItem", "Amount"))
        ' :136 hospital revenue: registration and accommodation payments.
        Assert.Equal({"Registration 500", "Registration 600", "Registration 200", "Registration -100", "Accommodation 1200"}, Rows(Report("exec [spPatientPayment] '{F}','{T}',0,2"), "Source", "PaymentAmount"))
    End Sub

    ''' <summary>
    ''' Covers the cash and bank books, the journal, the receipts-and-payments report, the income
    ''' statements and voids.
    ''' </summary>
    <Fact>
    Public Sub AccountsBooksCarryTheOpeningBalanceAndSplitCashFromBank()
        Dim v = Payments()
        ' A cash payment of 50 dated yesterday falls before the range, so it becomes the cash
        ' book's opening balance.
        TestDatabase.Scalar("insert into RegistrationPayments (TrackNumber, PaymentOn, PaymentAmount, PaymentType, EntryBy) values ('" & v.Rahima & "', '" & Today.AddDays(-1).ToString("yyyy-MM-dd") & " 10:00:00', 50, 'Cash', 'admin')")
        ' The care-of fund brings 300 in cash and 500 by cheque. The void request on the second
        ' visit is stored as completed ('C') at 20:00 of today.
        TestDatabase.Scalar("insert into PatientFundInCareOf (FundFor, FundReceiveDate, FundBy, CashAmount, ChequeAmount, ChequeDetails, EntryBy) values ('Camp', '" & Day & " 13:00:00', 'C01', 300, 500, 'CHQ-9', 'admin')")
        TestDatabase.Scalar("insert into AlnoLia_VOID_Requests (Module, RequestForm, ID, Date, RequestFor, EntryBy, EntryOn, VoidOn, VoidBy, RequestStatus) values ('PMS', 'Registration', '" & v.Karim & "', '" & Day & "', 'Wrong test', 'admin', '" & Day & " 20:00:00', '" & Day & " 20:30:00', 'admin', 'C')")
        ' :139 cash book: yesterday's 50 opens it; :140 bank book: the card payment and the cheque.
        Dim cash As DataTable = Report("exec [spPMSCashBook] '{F}','{T}'")
        ' The running balance follows time order: 50 + 500 = 550, then - 80 = 470, then + 300 =
        ' 770, then + 600 = 1370, then - 100 = 1270, then + 1200 = 2470, then - 50 = 2420. The
        ' card payment of 200 and the cheque are absent from the cash book.
        Assert.Equal({"Opening Balance 0 0 50", "Registration Payment 500 0 550", "Expense: Stationery 0 80 470", "Care Of Fund In 300 0 770", "Registration Payment 600 0 1370",
                      "Registration Refund 0 100 1270", "Accommodation Payment 1200 0 2470", "Doctor RF Payment 0 50 2420"}, Rows(cash, "Head", "Debit", "Credit", "Balance"))
        ' The bank book opens at 0 and adds the cheque of 500 at 13:00 and the card payment of 200
        ' at 16:00, which makes 700.
        Assert.Equal({"Opening Balance 0 0", "Care Of Fund In 500 500", "Registration Payment 200 700"}, Rows(Report("exec [spPMSBankBook] '{F}','{T}'"), "Head", "Debit", "Balance"))
        ' :137 the ledger holds both; :138 receipts and payments per head.
        Assert.Equal(10, Report("exec [spPMSJournal] '{F}','{T}'").Rows.Count)
        ' Receipts are split by payment type. Registration cash is 500 + 600 = 1100 and card is
        ' 200, while the fund splits into 300 cash and 500 cheque.
        Assert.Equal({"Receipts Accommodation Payment Cash 1200 0", "Receipts Care Of Fund In Cash 300 0", "Receipts Care Of Fund In Cheque 500 0", "Receipts Registration Payment Card 200 0",
                      "Receipts Registration Payment Cash 1100 0", "Payments Doctor RF Payment Cash 0 50", "Payments Expense: Stationery Cash 0 80", "Payments Registration Refund Cash 0 100"},
                     Rows(Report("exec [spPMSReceiptPayments] '{F}','{T}'"), "Side", "Head", "PaymentType", "Receipt", "Payment"))
        ' :94 income statement; :97/:99 the month's statement, diagnostic only and all.
        Assert.Equal({"Income Accommodation Payment 1200 0", "Income Care Of Fund In 800 0", "Income Registration Payment 1300 0", "Expense Doctor RF Payment 0 50",
                      "Expense Expense: Stationery 0 80", "Expense Registration Refund 0 100"}, Rows(Report("exec [spIncomeStatementPatientManagement] @DateFrom='{F}',@DateTo='{T}'"), "HeadType", "Head", "Income", "Expense"))
        ' The monthly statement returns rows for other dates as well, so only the row whose date
        ' starts with today is kept.
        Dim onTheDay As Func(Of DataTable, String()) = Function(t) Rows(t, "IncomeDate", "RegistrationIncome", "AccommodationIncome", "FundIn", "Expense", "RFPayment", "NetIncome").Where(Function(r) r.StartsWith(Day)).ToArray()
        ' With AreaCover 0, the accommodation income is 0, and the net is 1200 + 800 - 80 - 50 =
        ' 1870. Here registration income is 500 + 600 + 200 - 100 = 1200. With AreaCover 2, the
        ' 1200 of accommodation is added, which gives 3070.
        Assert.Equal({Day & " 1200 0 800 80 50 1870"}, onTheDay(Report("exec spMonthlyIncomeStatement @DateFrom='{F}',@AreaCover=0")))
        Assert.Equal({Day & " 1200 1200 800 80 50 3070"}, onTheDay(Report("exec spMonthlyIncomeStatement @DateFrom='{F}',@AreaCover=2")))
        ' :141 voids.
        Assert.Equal({v.Karim & " Karim Mia C Wrong test"}, Rows(Report("exec [spPMSVoid] '{F}','{T}'"), "ID", "PatientName", "RequestStatus", "RequestFor"))
    End Sub

    ''' <summary>
    ''' Covers reports driven by test results, generated reports, department services and care-of
    ''' commissions.
    ''' </summary>
    <Fact>
    Public Sub ClinicalCountsFollowTheResultsReportsAndReferralFees()
        Dim v = Payments()
        ' A Haematology test result of 12.5 and an approved generated report are recorded for the
        ' first visit only.
        TestDatabase.Scalar("insert into TestSetup (TEST_CODE, TEST_NAME, TEST_TITLE_DISPLAY, TEST_TYPE, TEST_DEPARTMENTS, TEST_UNIT) values ('T01', 'HB', 'Haemoglobin', 'Blood', 'Haematology', 'g/dL')")
        TestDatabase.Scalar("insert into TestResult (TrackNumber, TestCode, EstimatedValue, TestBy, TestDate) values ('" & v.Rahima & "', 'T01', '12.5', 'lab', '" & Day & " 11:00:00')")
        TestDatabase.Scalar("insert into TestReports (Code, Name, Department) values ('R1', 'CBC Report', 'Haematology')")
        TestDatabase.Scalar("insert into GeneratedReports (ReportCode, TrackNumber, PatientID, EntryBy, entryon, ReportStatus) values ('R1', '" & v.Rahima & "', (select PatientID from Registration where TrackNumber = '" & v.Rahima & "'), 'lab', '" & Day & " 12:00:00', 'Approved')")
        ' Care-of commission rates are set at 10 percent on Pathology and 5 percent on Admission,
        ' with an empty card type.
        TestDatabase.Scalar("insert into PatientHealthCardFacility (HealthCardType, ServiceType, AgentCommissionPercent) values ('', 'Pathology', 10), ('', 'Admission', 5)")
        ' The first visit is also admitted to Medicine with a bed charge of 800 and no master row,
        ' which gives the IPD commission something to work on.
        TestDatabase.Scalar("insert into AccommodationAllocation (TrackNumber, EntryOn, Unit) values ('" & v.Rahima & "', '" & Day & " 10:00:00', 'Medicine')")
        TestDatabase.Scalar("insert into AccommodationPayment (ReceivedOn, TrackNumber, AccommodationFrom, Amount, ChargeItem) values ('" & Day & " 18:00:00', '" & v.Rahima & "', 'A2', 800, 'Bed Charge')")
        ' :85 department services; :86 with the results of the department's tests.
        Assert.Equal({"Laboratory CBC Rahima Begum 500"}, Rows(Report("exec [spDepartmentServices] @DateFrom='{F}',@DateTo='{T}', @Department='Laboratory'"), "Department", "ServiceTitle", "PatientName", "NetAmount"))
        Assert.Equal({"Haematology Haemoglobin 12.5 g/dL"}, Rows(Report("exec [spDepartmentServicesWithTestResult] @DateFrom='{F}',@DateTo='{T}', @Department='Haematology'"), "Department", "TestName", "EstimatedValue", "TEST_UNIT"))
        ' :128/:129 tests and service reports made; :44 number of tests; :84 pathological data per test and sex.
        Assert.Equal({"Rahima Begum Haemoglobin 12.5"}, Rows(Report("exec spPatientTestList '{F}','{T}'"), "PatientName", "TestName", "EstimatedValue"))
        Assert.Equal({"Rahima Begum CBC Report Approved"}, Rows(Report("exec spPatientTestList '{F}','{T}','Service'"), "PatientName", "ReportName", "ReportStatus"))
        Assert.Equal({"Haemoglobin 1 1"}, Rows(Report("exec spPatientTestCount '{F}','{T}'"), "TestName", "NumberOfTest", "NumberOfPatient"))
        ' Option 2 groups the results per test and sex. One female result of 12.5 gives a count of
        ' 1 and an average of 12.5.
        Assert.Equal({"T01 F 1 12.5"}, Rows(Report("exec [spPatientPathologicalData] @DateFrom='{F}',@DateTo='{T}', @Option=2"), "TestCode", "PatientSex", "NumberOfResult", "AverageValue"))
        ' :110 diagnostic report records.
        Assert.Equal({v.Rahima & " CBC Report Haematology lab"}, Rows(Report("exec spPatientGenerateReport '{F}','{T}'"), "TrackNumber", "ReportName", "Department", "EntryBy"))
        ' :118 care-of commission on the net bill by area; :117 on the admission (IPD).
        Assert.Equal({"Dhaka Green Pharmacy Pathology 500 10 50"}, Rows(Report("exec spPatientRFCareOfAreaWiseOnNetBill '{F}','{T}'"), "Area", "CareOfName", "ServiceType", "NetBill", "CommissionPercent", "Commission"))
        ' The IPD commission is 5 percent of the 800 bed charge, which is 40.
        Assert.Equal({"Dhaka C01 800 5 40"}, Rows(Report("exec spPatientRFCareofIPD '{F}','{T}',''"), "Area", "CareOf", "TotalBill", "CommissionPercent", "Commission"))
        ' :116 care-of commission by area (its third argument left out); :93 tests with no report made.
        Assert.Equal({"C01 Pathology 500 50"}, Rows(Report("exec spPatientRFCareOfAreaWise '{F}','{T}'"), "CareOfCode", "ServiceType", "Bill", "Commission"))
        ' Both test items are listed with their codes and amounts, and the consultancy is not
        ' among them.
        Assert.Equal({"Rahima Begum S001 500", "Karim Mia S002 700"}, Rows(Report("exec [spPatientNonGeneratedReports] @DateFrom='{F}',@DateTo='{T}'"), "PatientName", "TestCode", "Amount"))
    End Sub

    ''' <summary>
    ''' Checks the service list per type and how the upper bound of the range cuts it.
    ''' </summary>
    <Fact>
    Public Sub TestTypeWiseServicesGivenListsEachServiceOfTheRangeUnderItsType()
        Dim v = Visits()
        ' :47 Test Type Wise Services Given; to noon only the morning's visit.
        Assert.Equal({"Consultancy " & v.Karim & " Karim Mia Dr. Hasan 300", "Pathology " & v.Rahima & " Rahima Begum CBC 500", "Radiology " & v.Karim & " Karim Mia X-Ray Chest 700"},
                     Rows(Report("spTestTypeWiseServicesGiven '{F}','{T}'"), "ServiceType", "TrackNumber", "PatientName", "ServiceTitle", "NetAmount"))
        ' The upper bound here is noon of today, written with CStr like the other dates. Only the
        ' 09:00 visit falls before it.
        Assert.Equal({"Pathology Rahima Begum CBC"}, Rows(Report("spTestTypeWiseServicesGiven '{F}','" & CStr(DayFrom.AddHours(12)) & "'"), "ServiceType", "PatientName", "ServiceTitle"))
    End Sub

    ''' <summary>
    ''' Checks the appointment and payment report for the chosen service or doctor.
    ''' </summary>
    <Fact>
    Public Sub DateWiseAppointmentAndPaymentGivesTheChosenServicesPatientsAndWhatTheyOwe()
        Dim v = Visits()
        ' :48 with the party "S002 (Test)", "S001 (Test)" and the doctor "D01".
        Assert.Equal({Day & " 10:00 AM " & v.Karim & " Karim Mia X-Ray Chest 700 900 600 300 Due"},
                     Rows(Report("spDateWiseAppointmentandPayment '{F}','{T}','S002','Test'"), "AppointmentDate", "AppointmentTime", "TrackNumber", "PatientName", "ServiceTitle", "Amount", "NetBill", "TotalPayment", "DueAmount", "PaymentStatus"))
        ' The CBC visit has nothing left to pay, so it is marked Paid, while the doctor's
        ' consultancy belongs to the visit with 300 due.
        Assert.Equal({"Rahima Begum CBC 500 0 Paid"}, Rows(Report("spDateWiseAppointmentandPayment '{F}','{T}','S001','Test'"), "PatientName", "ServiceTitle", "TotalPayment", "DueAmount", "PaymentStatus"))
        Assert.Equal({"Karim Mia Dr. Hasan 300 Due"}, Rows(Report("spDateWiseAppointmentandPayment '{F}','{T}','D01','Consultency'"), "PatientName", "ServiceTitle", "Amount", "PaymentStatus"))
    End Sub

    ''' <summary>
    ''' Checks the referral report for one doctor and for all doctors.
    ''' </summary>
    <Fact>
    Public Sub PatientReferredByListsTheChosenDoctorsPatientsWithTheirServices()
        Dim v = Visits()
        ' A second doctor and a third visit referred by that doctor are added, so the filter has a
        ' row it must leave out.
        TestDatabase.Scalar("insert into DoctorSetup (DOCTOR_CODE, Doctor_Name) values ('D02', 'Dr. Rina')")
        Dim salma As String = Register("Salma Khatun", "F", "0400000", 700, 0, {("T", "S002", 700D)}, careOf:="C01", referredBy:="D02")
        ' :49/:50 Patient Referred By (Details) and Patient Referred By, with D01 and with no doctor chosen.
        Assert.Equal({"D01 Dr. Hasan " & v.Karim & " Karim Mia Dr. Hasan 300 900 600 300", "D01 Dr. Hasan " & v.Karim & " Karim Mia X-Ray Chest 700 900 600 300"},
                     Rows(Report("spPatientReferrence '{F}','{T}','D01'"), "ReferredBy", "ReferredByName", "TrackNumber", "PatientName", "ServiceTitle", "Amount", "NetBill", "TotalPayment", "DueAmount"))
        Assert.Equal({"Dr. Hasan Karim Mia", "Dr. Hasan Karim Mia", "Dr. Rina Salma Khatun"}, Rows(Report("spPatientReferrence '{F}','{T}',''"), "ReferredByName", "PatientName"))
    End Sub

    ''' <summary>
    ''' Checks the expense list for all users and for one chosen user.
    ''' </summary>
    <Fact>
    Public Sub PatientManagementExpensesListTheRangesExpensesOfEveryUserOrOfTheChosenOne()
        Payments()
        ' Cashier gets an expense of 120 today and one of 60 yesterday. The range keeps only
        ' today's, alongside admin's 80 from Payments.
        TestDatabase.Scalar("insert into PatientManagementExpenses (ExpenseFor, ExpenseAmount, ExpenseDate, ExpenseBy, ExpenseDescription, EntryBy) values ('Cleaning', 120, '" & Day & " 14:00:00', 'Ward', 'Floor', 'cashier'), ('Fuel', 60, '" & Today.AddDays(-1).ToString("yyyy-MM-dd") & " 14:00:00', 'Driver', 'Ambulance', 'cashier')")
        ' :51 Patient Management Expenses; :52 (User wise) with the user "cashier".
        Assert.Equal({"Stationery 80 Store admin", "Cleaning 120 Ward cashier"}, Rows(Report("spPatientManagementExpenses '{F}','{T}'"), "ExpenseFor", "ExpenseAmount", "ExpenseBy", "EntryBy"))
        Assert.Equal({"Cleaning 120 Floor cashier"}, Rows(Report("spPatientManagementExpenses '{F}','{T}','cashier'"), "ExpenseFor", "ExpenseAmount", "ExpenseDescription", "EntryBy"))
    End Sub

    ''' <summary>
    ''' Checks the ranking of referring doctors and care-ofs by what their patients paid.
    ''' </summary>
    <Fact>
    Public Sub TopPaymentsRankTheReferringDoctorsAndCareOfsByWhatTheirPatientsPaid()
        Dim v = Payments()
        TestDatabase.Scalar("insert into DoctorSetup (DOCTOR_CODE, Doctor_Name) values ('D02', 'Dr. Rina')")
        ' The third visit is referred by D02 under care-of C01, with 700 + 500 = 1200 billed and
        ' 1000 paid, which leaves 200 due.
        Register("Salma Khatun", "F", "0400000", 1000, 0, {("T", "S002", 700D), ("T", "S001", 500D)}, careOf:="C01", referredBy:="D02")
        ' :55 Top Doctor Payments: D02's patient paid 1000 of 1200, D01's 800 of 900; :56 Top Care of Payments.
        Assert.Equal({"D02 Dr. Rina 1 1200 1000 200", "D01 Dr. Hasan 1 900 800 100"}, Rows(Report("spTopPayments '{F}','{T}','Doctor'"), "Code", "Name", "NumberOfPatient", "NetBill", "TotalPayment", "DueAmount"))
        ' C01 covers two visits: 500 + 1200 = 1700 net and 400 + 1000 = 1400 paid once the refund
        ' is counted. The due is 1700 - 1400 = 300.
        Assert.Equal({"C01 Green Pharmacy 2 1700 1400 300"}, Rows(Report("spTopPayments '{F}','{T}','Care of'"), "Code", "Name", "NumberOfPatient", "NetBill", "TotalPayment", "DueAmount"))
    End Sub

    ''' <summary>
    ''' Checks that the mail-to list is saved and that sending needs both the mail module and an
    ''' account.
    ''' </summary>
    <Fact>
    Public Sub TheMailToListIsSavedAndSendingNeedsTheMailModuleAndAnAccount()
        TestDatabase.Fresh()
        Using peer As New SmtpPeer, prompts As New Prompts(DialogResult.Yes), form As New FilterPatientManagement
            ' The mail account points at the local peer's port with a user name and password, so
            ' any mail actually sent would reach it.
            TestDatabase.Scalar("insert into EmailCommunication (EmailFor, MailTo, MailFrom, SMTPHost, SMTPPort, NetworkCredentialUserName, NetworkCredentialPassword) values ('Patient Management Report', 'old@example.com', 'reports@example.com', '127.0.0.1', " & peer.Port & ", 'u', 'p')")
            Handler(form, "FilterPatientManagement_Load")
            Dim mailTo As TextBox = Part(Of TextBox)(form, "TextBoxEmailTo")
            Assert.Equal("old@example.com", mailTo.Text)
            ' No report is listed for the user, so Show Report has nothing to run.
            Handler(form, "Button1_Click")
            Assert.Equal({"No Report To Show."}, prompts.Messages)
            ' Save keeps the addresses for the next time.
            mailTo.Text = "owner@example.com,accounts@example.com"
            ' The prompts answer Yes, so the save confirmation goes through and the new list is
            ' stored. Skip(1) drops the earlier message.
            Handler(form, "ButtonEmailSave_Click")
            Assert.Equal("owner@example.com,accounts@example.com", TestDatabase.Scalar("select MailTo from EmailCommunication"))
            Assert.Equal({"Do you want to update mail to records?", "Record saved properly."}, prompts.Messages.Skip(1))
            ' Without the mail module nothing is sent.
            EMailModule = False
            Handler(form, "ButtonSendEmail_Click")
            Assert.Equal("You have to purchase mail server and domain space from Example Software Ltd.", prompts.Messages.Last())
            ' With it, the account is read from EmailCommunication; with no report ticked no mail goes out.
            EMailModule = True
            ' The message count stays at 4, which is one message from Show Report, two from Save
            ' and one from the refused send. So this send raised no message and sent nothing.
            Handler(form, "ButtonSendEmail_Click")
            Assert.Equal(4, prompts.Messages.Count)
            ' With the account row deleted, sending stops at a message about the missing
            ' credentials.
            TestDatabase.Scalar("delete from EmailCommunication")
            Handler(form, "ButtonSendEmail_Click")
            Assert.Equal("Please contact with belnelor for email credential setting.", prompts.Messages.Last())
            ' The peer received no mail in any of the sends.
            Assert.Empty(peer.Messages)
        End Using
        EMailModule = False
    End Sub

    ''' <summary>
    ''' Checks that the doctor pad is filled for the track it is asked for and that empty fields are
    ''' left blank.
    ''' </summary>
    <Fact>
    Public Sub TheDoctorPadIsFilledForTheTrackItIsAskedForWithEmptyFieldsLeftBlank()
        Dim v = Visits()
        ' The desk sends the birth date worked out from the age.
        TestDatabase.Scalar("update Patient set PatientBirthDate = '2018-01-01 00:00:00' where PatientName = 'Karim Mia'")
        ' The template's fields are names in angle brackets, and the pad replaces each one with
        ' the value for the track it is given.
        TestDatabase.Scalar("insert into AlnoLiaForms (DoctorPad) values ('{\rtf1\ansi <PatientName> <TrackNumber> <Doctor_Code> [<PatientPhone1>] <PatientType>\par}')")
        Using prompts As New Prompts(), desk As New PMS_AppointmentSinglePage
            Part(Of CheckBox)(desk, "CheckBoxShowReport").Checked = True
            Part(Of CheckBox)(desk, "CheckBoxMoneyReceiptPrint").Checked = False
            ' The box holds Rahima's track; the pad is asked for Karim's consultation, whose patient has no first phone.
            Part(Of TextBox)(desk, "TextBoxTrackNumber").Text = v.Rahima
            desk.ShowDoctorPad(v.Karim)
            ' Every pad window that the call opened is collected and closed before the assertions
            ' run.
            Dim pads As List(Of FormForms) = Application.OpenForms.OfType(Of FormForms)().ToList()
            pads.ForEach(Sub(f) f.Close())
            Assert.Empty(prompts.Messages)
            ' The patient's first phone is empty, so its field becomes "[]", and the patient type
            ' reads New.
            Assert.Equal("Karim Mia " & v.Karim & " D01 [] New", Part(Of RichTextBox)(pads.Single(), "RichTextBoxForms").Text.Trim())
        End Using
    End Sub

    ''' <summary>
    ''' Checks that track progress counts the day's reports by delivery status.
    ''' </summary>
    <Fact>
    Public Sub TrackProgressCountsTheDaysReportsByTheirDeliveryStatus()
        Seed()
        ' The three generated reports have delivery status '1', NULL and '0'. Only '1' counts as
        ' delivered, so the counts are 3 in total, 2 undelivered and 1 delivered.
        TestDatabase.Scalar("insert into GeneratedReports (ReportCode, TrackNumber, ReportDeliveryStatus) values ('R1', 'T1', '1'), ('R1', 'T2', NULL), ('R1', 'T3', '0')")
        Using form As New PMS_TrackProgress
            ' The start date and start time are set to today and the report-generation box is
            ' ticked before Refresh is run.
            Part(Of DateTimePicker)(form, "DTPFrom").Value = Today
            Part(Of DateTimePicker)(form, "DateTimePickerTimeFrom").Value = Today
            Part(Of CheckBox)(form, "CheckBoxTrackReportGenerate").Checked = True
            Handler(form, "ButtonRefresh_Click")
            Assert.Equal("3 2 1", Part(Of Label)(form, "LabelTotalNumberofReport").Text & " " & Part(Of Label)(form, "LabelUndeliveredReport").Text & " " & Part(Of Label)(form, "LabelDeliveredReport").Text)
        End Using
    End Sub
End Class
