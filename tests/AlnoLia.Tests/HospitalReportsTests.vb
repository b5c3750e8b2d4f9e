Imports System.Reflection

''' <summary>
''' Hospital report screen (FilterPatientManagement). Its Load lists the reports; ReportOperation runs
''' the licence check (FilterExit) before it builds a report's query and ends the program when the
''' check fails, as it does here. So the form's own handlers are called up to that check, and each
''' report's query is the command text ReportOperation builds for it (FilterPatientManagement.2.vb,
''' line given), run the way it runs it, on visits registered through InsertRegistration.
''' </summary>
Public Class HospitalReportsTests
    Private Shared ReadOnly DayFrom As Date = Today
    Private Shared ReadOnly DayTo As Date = Today.AddDays(1).AddSeconds(-1)
    Private Shared ReadOnly Day As String = Today.ToString("yyyy-MM-dd")

    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    Private Shared Sub Handler(ByVal form As Object, ByVal name As String)
        form.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {form, EventArgs.Empty})
    End Sub

    ''' <summary>The report's command text with {F} and {T} the range as ReportOperation writes it (CStr of each date), filled into "Reports".</summary>
    Private Shared Function Report(ByVal text As String) As DataTable
        SqlText = text.Replace("{F}", CStr(DayFrom)).Replace("{T}", CStr(DayTo))
        cmd = Conn.CreateCommand()
        cmd.CommandText = SqlText
        da.SelectCommand = cmd
        If ds.Tables("Reports") IsNot Nothing Then ds.Tables.Remove("Reports")
        Try
            da.Fill(ds, "Reports")
        Catch ex As Exception
            Throw New Exception(SqlText, ex)
        End Try
        Return ds.Tables("Reports")
    End Function

    Private Shared Function Rows(ByVal table As DataTable, ByVal ParamArray columns() As String) As String()
        Return table.Rows.Cast(Of DataRow)().Select(Function(r) String.Join(" ", columns.Select(Function(c) Convert.ToString(r(c))))).ToArray()
    End Function

    ''' <summary>
    ''' A visit saved through the program's registration path, InsertRegistration, as
    ''' PMS_AppointmentSinglePage.7.vb:107 sends it: items are (job type, code, amount).
    ''' </summary>
    Private Shared Function Register(ByVal name As String, ByVal sex As String, ByVal age As String, ByVal paid As Decimal, ByVal discount As Decimal,
                                     ByVal items As (Job As String, Code As String, Amount As Decimal)(), Optional ByVal careOf As String = "",
                                     Optional ByVal healthCard As String = "", Optional ByVal referredBy As String = "") As String
        Dim itemSql As String = "INSERT INTO RegistrationItems ([TrackNumber],[JobType],[Description],[Amount],[ItemDiscountAmount],[AppointmentDate],[AppointmentTime],[SampleCollection],[ReportGeneration],[ItemNote]) VALUES " &
            String.Join(",", items.Select(Function(i) "('@TrackNumber','" & i.Job & "','" & i.Code & "'," & i.Amount & ",0,'" & Day & " 00:00:00','10:00 AM','0','0','')"))
        Dim billSql As String = "INSERT INTO RegistrationPaymentOnServiceType (TrackNumber, ServiceType, ServiceQuantity, Bill, Discount, Payment, PaymentOn, EntryBy, CareOf, PaymentType) VALUES " &
            String.Join(",", items.Select(Function(i) "('@TrackNumber','" & If(i.Job = "C", "Consultancy", CStr(TestDatabase.Scalar("select ServiceType from ServiceSetup where ServiceCode='" & i.Code & "'"))) & "',1," & i.Amount & ",0,0,'@EntryOn','admin','" & careOf & "','Cash')"))
        SqlText = "exec InsertRegistration @PatientId='', @EntryBy='admin', @TotalRegistrationCharge=?, @PaymentAmount=?, @ReferredBy=?, @DiscountAmount=?, @CareOf=?, @ItemSql=?, @ServiceTypeBillSql=?, @PatientTrackAge=?, @PatientName=?, @HealthCard=?, @District='Dhaka', @Sex=?, @PaymentType='Cash', @RegistrationType='OPD'"
        cmd = Conn.CreateCommand()
        cmd.CommandText = SqlText
        For Each value As Object In {items.Sum(Function(i) i.Amount), paid, referredBy, discount, careOf, itemSql, billSql, age, name, healthCard, sex}
            cmd.Parameters.AddWithValue("?", value)
        Next
        da.SelectCommand = cmd
        Dim table As New DataTable
        da.Fill(table)
        Return CStr(table.Rows(0)(0))
    End Function

    Private Shared Sub Seed()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into ServiceSetup (ServiceCode, ServiceType, ServiceGroup, ServiceTitle, ServiceFee) values ('S001', 'Pathology', 'Laboratory', 'CBC', 500), ('S002', 'Radiology', 'Imaging', 'X-Ray Chest', 700)")
        TestDatabase.Scalar("insert into DoctorSetup (DOCTOR_CODE, Doctor_Name) values ('D01', 'Dr. Hasan')")
        TestDatabase.Scalar("insert into CareofSetup (CAREOF_CODE, CAREOF_NAME_DISPLAY) values ('C01', 'Green Pharmacy')")
        TestDatabase.Scalar("insert into Department (Name, Active) values ('Laboratory', 1), ('Imaging', 1)")
    End Sub

    <Fact>
    Public Sub RegistrationReportsListCountAndGroupTheDaysVisits()
        Seed()
        Dim rahima As String = Register("Rahima Begum", "F", "0350000", 500, 0, {("T", "S001", 500D)}, careOf:="C01", healthCard:="HC-17")
        Dim karim As String = Register("Karim Mia", "M", "0080000", 600, 100, {("C", "D01", 300D), ("T", "S002", 700D)}, referredBy:="D01")
        ' Rahima came in the morning, Karim in the evening.
        TestDatabase.Scalar("update Registration set EntryOn = '" & Day & " 09:00:00' where TrackNumber = '" & rahima & "'")
        TestDatabase.Scalar("update Registration set EntryOn = '" & Day & " 15:30:00' where TrackNumber = '" & karim & "'")
        TestDatabase.Scalar("insert into AlnoLiaReports values ('Patient Registration', 'Patient Registration', 1, '1', 'Patient Management', 'Normal User'), " &
            "('Department Lab Work Sheet', 'Lab Work Sheet', 1, '2', 'Patient Management', 'Normal User'), ('PMS Refund', 'Refund', 1, '3', 'Patient Management', 'Administrator'), " &
            "('Hotel Sales', 'Hotel Sales', 1, '4', 'Hotel Management', 'Normal User')")
        UserReportAccess = "Patient Registration#Department Lab Work Sheet#PMS Refund"
        UserType = "Normal User"
        Using form As New FilterPatientManagement
            ' Load lists the module's reports of the user's tier that the user may open.
            Handler(form, "FilterPatientManagement_Load")
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            Assert.Equal({"Patient Registration", "Lab Work Sheet"}, grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("ReportTitle").Value)))
            Assert.Equal("Patient Registration", form.Text)
            ' Picking a report makes it current; the lab work sheet offers the departments.
            grid.CurrentCell = grid("ReportTitle", 1)
            Handler(form, "DataGridView1_SelectionChanged")
            Assert.Equal("Department Lab Work Sheet", form.Text)
            Assert.Equal({"Imaging", "Laboratory"}, Part(Of ComboBox)(form, "ComboBoxParty").Items.Cast(Of Object)().Select(Function(i) CStr(i)))
        End Using
        ' :73 Patient Registration, :63 Registration Dues Only.
        Assert.Equal({rahima & " Rahima Begum 500 0 500 500 0 Green Pharmacy", karim & " Karim Mia 1000 100 900 600 300 "},
                     Rows(Report("exec spPatientRegistration '{F}','{T}'"), "TrackNumber", "PatientName", "TotalRegistrationCharge", "DiscountAmount", "NetBill", "TotalPayment", "DueAmount", "CareOfName"))
        Assert.Equal({karim & " 300 Dr. Hasan"}, Rows(Report("exec spPatientRegistration '{F}','{T}','5'"), "TrackNumber", "DueAmount", "ReferredByName"))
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
        Assert.Equal({"2 2 0"}, Rows(Report("exec spAnalysisNumberofPatient '{F}','{T}'"), "NumberOfPatient", "NewPatient", "OldPatient"))
    End Sub
End Class
