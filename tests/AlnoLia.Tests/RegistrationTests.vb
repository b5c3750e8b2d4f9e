Imports System.Reflection

''' <summary>
''' Hospital front desk (PMS_AppointmentSinglePage): a new patient registered for one test, paid in
''' cash. Its Load runs the licence check, which ends the program here, so the form is not shown:
''' the test fills what the job needs through the form's own pieces and calls SaveRecord.
''' </summary>
Public Class RegistrationTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    Private Shared Sub Run(ByVal form As Object, ByVal name As String)
        form.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, Nothing)
    End Sub

    <Fact>
    Public Sub AReceptionistRegistersANewPatientForATestAndTakesTheCash()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into ServiceSetup (ServiceCode, ServiceType, ServiceTitle, ServiceFee, ServiceStatus, RF, ServiceAvailableDays) values ('S001', 'Pathology', 'CBC', 500, 1, '0', '1234567')")
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_AppointmentSinglePage
            ' What Registered_Load fills before and after its licence check, as far as the job needs.
            Dim local As DataSet = DirectCast(form.GetType().GetField("datasetLocal", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), DataSet)
            local.Tables.Add("DefaultPMS").Columns.Add("PatientAppointmentReportOnTime")
            local.Tables("DefaultPMS").Rows.Add("19:00:00")
            local.Tables.Add("CompanyHolyday").Columns.Add("HolydayDate")
            local.Tables.Add("CardFacility").Columns.AddRange({New DataColumn("HealthCardType"), New DataColumn("ServiceType")})
            Run(form, "LoadServices")
            Run(form, "ShowUserWisePayment")
            Run(form, "SetCurrentDate")
            Part(Of ComboBox)(form, "ComboBoxPaymentType").Text = "Cash"
            Part(Of TextBox)(form, "TextBoxPatientName").Text = "Rahima Begum"
            Part(Of ComboBox)(form, "ComboBoxPatientAgeYear").Text = "35"
            Part(Of ComboBox)(form, "ComboBoxPatientAgeMonth").Text = "0"
            Part(Of ComboBox)(form, "ComboBoxPatientAgeDay").Text = "0"
            Part(Of ComboBox)(form, "ComboBoxSex").Text = "F"
            Part(Of TextBox)(form, "TextBoxMobile").Text = "01711000000"
            ' The receptionist picks CBC from the service list: IncludeServiceInList puts it on the bill.
            Dim services As ComboBox = Part(Of ComboBox)(form, "ComboBoxTests")
            services.SelectedIndex = services.FindStringExact("CBC # Charge: 500")
            Assert.Equal("CBC 500", Part(Of DataGridView)(form, "DataGridViewItemBill")("Description", 0).Value & " " & Part(Of TextBox)(form, "TextBoxTotalBill").Text)
            Part(Of TextBox)(form, "TextBoxReceivedAmount").Text = "1000"
            Run(form, "SaveRecord")
            Application.DoEvents()
            Assert.Equal("Do you want to Save?", prompts.Messages.First())
            Dim track As String = CStr(TestDatabase.Scalar("select TrackNumber from Registration"))
            Assert.Equal(Now.ToString("yy") & "000001", track)
            Assert.Equal(track, Part(Of TextBox)(form, "TextBoxLastTrackNumber").Text)
            Assert.Equal("", Part(Of TextBox)(form, "TextBoxPatientName").Text)
        End Using
        Dim patient As String = Now.ToString("yy") & "000001"
        Assert.Equal(patient & " Rahima Begum F 01711000000 35", TestDatabase.Scalar("select PatientId || ' ' || PatientName || ' ' || PatientSex || ' ' || PatientPhone2 || ' ' || (strftime('%Y', 'now') - strftime('%Y', PatientBirthDate)) from Patient"))
        Assert.Equal(patient & " admin 500 0 500 0350000", TestDatabase.Scalar("select PatientID || ' ' || EntryBy || ' ' || TotalRegistrationCharge || ' ' || DiscountAmount || ' ' || TotalPayment || ' ' || PatientTrackAge from Registration"))
        Assert.Equal("T S001 500 0 " & Now.ToString("yyyy-MM-dd"), TestDatabase.Scalar("select JobType || ' ' || Description || ' ' || Amount || ' ' || ItemDiscountAmount || ' ' || date(AppointmentDate) from RegistrationItems where TrackNumber = (select TrackNumber from Registration)"))
        Assert.Equal("Pathology 1 500", TestDatabase.Scalar("select ServiceType || ' ' || ServiceQuantity || ' ' || Bill from RegistrationPaymentOnServiceType"))
        Assert.Equal("500 Cash admin", TestDatabase.Scalar("select PaymentAmount || ' ' || PaymentType || ' ' || EntryBy from RegistrationPayments where TrackNumber = (select TrackNumber from Registration)"))
    End Sub
End Class
