' Builds and checks the service list of the evening appointment form: it fills the group, service,
' package and marketing combo boxes, sets the pickers from the server clock, and appends priced
' consultation or test rows to DataGridView2. Each Include method first runs its NotValied check,
' which returns True and shows a message to reject the item. If the check passes, the method looks
' up a discount, adds one grid row and recomputes the total with CalculateTotalRegistrationCharge.
' Every query reuses the shared SqlText, cmd and da, so one query must finish before the next one
' is built. Discounts are read from the CardFacility table and the report time from DefaultPMS, so
' both tables in datasetLocal must be filled before these methods run.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio


Partial Public Class PMS_AppointmentEvening
    Inherits System.Windows.Forms.Form

    Private Sub LoadServiceType()

        ' The UNION with a blank literal row gives the combo an empty first choice, meaning no
        ' group is picked; UNION also drops duplicate groups.
        SqlText = "select '' as ServiceGroup union select Distinct ServiceGroup from ServiceSetup"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' Fill appends to an existing table, so clearing first keeps a reload from listing every
        ' group twice.
        If datasetLocal.Tables("ServiceGroup") IsNot Nothing Then datasetLocal.Tables("ServiceGroup").Clear()
        da.Fill(datasetLocal, "ServiceGroup")
        PopulateCombo(ComboBoxNewServiceGroup, datasetLocal, "ServiceGroup", "ServiceGroup")


    End Sub
    ''' <summary>
    ''' Any failure to read the license result counts as expired, so appointments are blocked by
    ''' default.
    ''' </summary>
    Private Function AppointmentStop() As Boolean
        Try 'Stop appointment because of license expiry.

            SqlText = "exec spCheckLicenseSecurity"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("LicenseSecurity") IsNot Nothing Then ds.Tables("LicenseSecurity").Clear()
            da.Fill(ds, "LicenseSecurity")
            Dim stopApp As Boolean
            stopApp = True
            ' Only a first cell equal to 1 allows appointments. Any other value gives True, and so
            ' does an empty result, because Rows(0) then throws and the Catch returns True.
            If ds.Tables("LicenseSecurity").Rows(0)(0) = 1 Then
                stopApp = False
            End If
            Return stopApp

        Catch ex As Exception
            AppointmentStop = True
        End Try
    End Function


    ''' <summary>
    ''' Adds one consultation row after NotValiedSubDataConsultency passes. Its price comes from
    ''' TextBoxAmount less the health card discount for the service type Consultency.
    ''' </summary>
    Private Sub IncludeConsultencyInList(ByVal service As String, ByVal selectedServiceCode As String)
        Try
            Singlequotereplace(Me)

            If NotValiedSubDataConsultency(service, selectedServiceCode) = True Then
                ComboBoxConsultency.SelectedIndex = -1
                Exit Sub

            End If


            Dim DPercent As Double
            Dim DrPercent As DataRow()
            DPercent = 0
            ' Only the first matching CardFacility row is used; with no match the discount stays 0
            ' and the full amount is charged.
            DrPercent = datasetLocal.Tables("CardFacility").Select("HealthCardType = '" & LabelHealthCardType.Text & "' and ServiceType='Consultency'")
            If DrPercent.Length <> 0 Then
                DPercent = DrPercent(0)("DiscountPercent")
            End If

            ' On the OPD Registration form the consultation becomes the only grid row. Validation
            ' has already run against the old rows, which are discarded here.
            If Me.Text = "OPD Registration" Then


                DataGridView2.Rows.Clear()


            End If

            Dim I As Integer
            I = DataGridView2.Rows.Add
            With DataGridView2
                .Rows(I).Cells("Jobtype").Value = "Consultency"
                .Rows(I).Cells("Description").Value = service
                .Rows(I).Cells("ServiceCode").Value = selectedServiceCode
                .Rows(I).Cells("ServiceType1").Value = "Consultency"
                ' Only the date part is stored here; the test methods store the picker's full
                ' value.
                .Rows(I).Cells("AppointmentDate").Value = DateTimePickerAppointment.Value.Date
                .Rows(I).Cells("AppointmentTime").Value = DateTimePickerAppointTime.Value.ToShortTimeString
                .Rows(I).Cells("DiscountPercent").Value = DPercent
                ' The price is rounded up. For example, an amount of 500 with a 7.5 percent
                ' discount gives 500 - 37.5 = 462.5, stored as 463; text that is not a number
                ' reads as 0.
                .Rows(I).Cells("Amount").Value = Math.Ceiling(Val(TextBoxAmount.Text) - Val(TextBoxAmount.Text) * DPercent * 0.01)
                .Rows(I).Cells("SupportingItemParent").Value = ""
            End With
            CalculateTotalRegistrationCharge()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub


    ''' <summary>
    ''' Works like IncludeServiceInList, but the price comes from the ServicePrice argument rather
    ''' than TextBoxAmount, and only the percent discount applies.
    ''' </summary>
    Private Sub IncludeIrregularServiceInList(ByVal service As String, ByVal selectedServiceCode As String, ByVal ServiceType As String, ByVal ServicePrice As Double)

        Singlequotereplace(Me)

        If NotValiedSubDataTest(service, selectedServiceCode) = True Then
            ComboBoxTests.SelectedIndex = -1
            Exit Sub
        End If

        Dim DPercent As Double
        Dim DrPercent As DataRow()
        DPercent = 0
        DrPercent = datasetLocal.Tables("CardFacility").Select("HealthCardType = '" & LabelHealthCardType.Text & "' and ServiceType='" & ServiceType & "'")
        If DrPercent.Length <> 0 Then
            DPercent = DrPercent(0)("DiscountPercent")
        End If

        Dim I As Integer
        I = DataGridView2.Rows.Add
        With DataGridView2
            .Rows(I).Cells("Jobtype").Value = "Test"
            .Rows(I).Cells("Description").Value = service
            .Rows(I).Cells("ServiceCode").Value = selectedServiceCode
            .Rows(I).Cells("ServiceType1").Value = ServiceType
            .Rows(I).Cells("AppointmentDate").Value = DateTimePickerAppointment.Value
            .Rows(I).Cells("AppointmentTime").Value = DateTimePickerAppointTime.Value.ToShortTimeString
            .Rows(I).Cells("DiscountPercent").Value = DPercent
            ' Math.Round uses banker's rounding, so a price of 205 with 10 percent off gives
            ' 184.5, stored as 184.
            .Rows(I).Cells("Amount").Value = Math.Round(Val(ServicePrice) - (Val(ServicePrice) * DPercent / 100), 0)
            ' Unlike the other two methods, which write an empty string, this row records the
            ' current SupportingParent value.
            .Rows(I).Cells("SupportingItemParent").Value = SupportingParent
        End With
        CalculateTotalRegistrationCharge()


    End Sub

    ''' <summary>
    ''' Prices a regular test from TextBoxAmount. A B2B organisation's discount replaces the health
    ''' card discount, and a fixed discount amount replaces any percent.
    ''' </summary>
    Private Sub IncludeServiceInList(ByVal service As String, ByVal selectedServiceCode As String, ByVal ServiceType As String, ByVal RD As Integer)

        Singlequotereplace(Me)

        If NotValiedSubDataTest(service, selectedServiceCode) = True Then
            ComboBoxTests.SelectedIndex = -1
            Exit Sub
        End If


        Dim DPercent As Double
        Dim DAmount As Integer
        DPercent = 0
        DAmount = 0
        Dim DrPercent As DataRow()
        DrPercent = datasetLocal.Tables("CardFacility").Select("HealthCardType = '" & LabelHealthCardType.Text & "' and ServiceType='" & ServiceType & "'")
        If DrPercent.Length <> 0 Then
            DPercent = DrPercent(0)("DiscountPercent")
            ' DAmount is an Integer, so a fractional value from the table is rounded when it is
            ' assigned.
            DAmount = DrPercent(0)("DiscountAmount")
        End If

        'add discount for b2b clients
        If CheckBoxB2B.Checked And ComboBoxB2BOrganization.Text <> "" Then
            ' When B2B applies, both values are replaced even if the organisation has no matching
            ' row, because GetB2BFacilityValue then returns 0 and the card discount is lost.
            DPercent = GetB2BFacilityValue("DiscountPercent", ComboBoxB2BOrganization.Text, ServiceType)

            DAmount = GetB2BFacilityValue("DiscountAmount", ComboBoxB2BOrganization.Text, ServiceType)
        End If

        Dim I As Integer
        I = DataGridView2.Rows.Add
        With DataGridView2
            .Rows(I).Cells("Jobtype").Value = "Test"
            .Rows(I).Cells("Description").Value = service
            .Rows(I).Cells("ServiceCode").Value = selectedServiceCode
            .Rows(I).Cells("ServiceType1").Value = ServiceType
            .Rows(I).Cells("AppointmentDate").Value = DateTimePickerAppointment.Value
            .Rows(I).Cells("AppointmentTime").Value = DateTimePickerAppointTime.Value.ToShortTimeString

            ' A positive fixed discount is turned into a percent of the amount. For example, an
            ' amount of 1000 with 150 off gives 15 percent, so the row stores 15 and an Amount of
            ' 850.
            If DAmount > 0 Then
                DPercent = DAmount * 100 / Val(TextBoxAmount.Text)
            End If
            .Rows(I).Cells("DiscountPercent").Value = DPercent

            .Rows(I).Cells("Amount").Value = Math.Round(Val(TextBoxAmount.Text) - (Val(TextBoxAmount.Text) * DPercent / 100), 0)
            .Rows(I).Cells("SupportingItemParent").Value = ""
            ' RF is read from ServiceSetup for this service code, with single quotes doubled so
            ' the code can sit inside the literal.
            .Rows(I).Cells("RF").Value = GetSingleData("ServiceSetup", "RF", "select RF from ServiceSetup where ServiceCode='" & Replace(selectedServiceCode, "'", "''") & "'")
            ' The RD argument is written unchanged to both the RDO and RD cells.
            .Rows(I).Cells("RDO").Value = RD
            .Rows(I).Cells("RD").Value = RD


        End With

        CalculateTotalRegistrationCharge()
    End Sub

    ''' <summary>
    ''' Returns the first nonzero value of the named column for the client and service type, or 0
    ''' when no row matches. fieldName is joined into the SQL text because a column name cannot be a
    ''' parameter; the callers here pass only DiscountPercent or DiscountAmount.
    ''' </summary>
    Private Function GetB2BFacilityValue(ByVal fieldName As String, ByVal b2bClient As String, ByVal serviceType As String) As Double
        SqlText = "select top 1 " & fieldName & " from PatientB2BFacility where " & _
        fieldName & "<>0 and B2BClient=? and ServiceType=?"
        cmd = New OleDbCommand(SqlText, Conn)
        ' OleDb binds parameters by position, not by name, so these two calls must stay in the
        ' same order as the two ? markers. A null argument is sent as an empty string.
        cmd.Parameters.AddWithValue("@B2BClient", If(b2bClient, ""))
        cmd.Parameters.AddWithValue("@ServiceType", If(serviceType, ""))
        da.SelectCommand = cmd
        Dim table As New DataTable
        da.Fill(table)
        If table.Rows.Count = 0 Then Return 0
        Return Val(table.Rows(0)(0).ToString)
    End Function


    ''' <summary>
    ''' Returns True to reject a consultation, after showing the reason. The checks run in order:
    ''' holiday, available days, off day, daily appointment limit, then the grid contents; only when
    ''' all pass does it return False.
    ''' </summary>
    Private Function NotValiedSubDataConsultency(ByVal service As String, ByVal selectedServiceCode As String) As Boolean

        Dim sDay As String
        sDay = CompanyHolyDay()
        If sDay <> "" Then
            MessageBox.Show("Selected day is holiday for " & sDay)
            DateTimePickerAppointment.Focus()
            Return True
        End If


        If ValidDay(TestAvailableDays) = False Then
            MessageBox.Show("Service is not available in the selected day")
            DateTimePickerAppointment.Focus()
            Return True
        End If

        ' The date is joined into the text as a string, while the service code goes through the ?
        ' parameter. The code 'C' selects off days set for consultations.
        SqlText = "select top 1 OffDayReason from PatientServiceOffDays where OffDayDate='" & DateTimePickerAppointment.Value.Date & "' and ServiceType='C' and ServiceCode=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@ServiceCode", If(selectedServiceCode, ""))
        da.SelectCommand = cmd
        If ds.Tables("OffDayReason") IsNot Nothing Then ds.Tables("OffDayReason").Clear()
        da.Fill(ds, "OffDayReason")
        If ds.Tables("OffDayReason").Rows.Count > 0 Then
            MessageBox.Show("Not available. " + ds.Tables("OffDayReason").Rows(0)(0).ToString)
            DateTimePickerAppointment.Focus()
            Return True
        End If

        ' Counts the evening registrations on this date whose consultation item matches the code,
        ' and lets ValidNumberOfAppointment decide whether another one fits.
        If ValidNumberOfAppointment(GetSingleData("RegistrationEvening", "NumberOfAppointment", "select COUNT(RegistrationEvening.TrackNumber) 'NumberOfAppointment' from " & _
        "RegistrationEvening inner join RegistrationItemsEvening on RegistrationEvening.TrackNumber = RegistrationItemsEvening.TrackNumber " & _
        "where appointmentdate = '" & DateTimePickerAppointment.Value.Date & "' and JobType='C' and [Description]='" & Replace(selectedServiceCode, "'", "''") & "'")) = False Then
            MessageBox.Show("Appoinment has reached the maximum limit for the selected day.")
            DateTimePickerAppointment.Focus()
            Return True

        End If

        Dim TestInDataGrid As String
        ' Each row is deselected as the loop runs, so only a duplicate found is left highlighted.
        ' A match means the text "Consultency" plus the code equals Jobtype plus ServiceCode; for
        ' example, code C12 matches a row with Jobtype Consultency and ServiceCode C12.
        For R As Integer = 0 To DataGridView2.Rows.Count - 1
            DataGridView2.Rows(R).Selected = False
            TestInDataGrid = "Consultency" & selectedServiceCode
            If TestInDataGrid = DataGridView2("Jobtype", R).Value & DataGridView2("ServiceCode", R).Value Then
                MessageBox.Show("Item already selected.")
                DataGridView2.Rows(R).Selected = True
                Return True
            End If

            ' A grid that already holds any test rejects the consultation, so consultations and
            ' tests are never registered together.
            If DataGridView2("Jobtype", R).Value.ToString.ToUpper = "TEST" Then
                MessageBox.Show("Make separte registration for consultancy")
                Return True
            End If

        Next R

        NotValiedSubDataConsultency = False

    End Function
    ''' <summary>
    ''' The test version of the consultation check. It uses off day code 'T', counts items in
    ''' Registration, and adds the active-day and day-limit procedures at the end.
    ''' </summary>
    Private Function NotValiedSubDataTest(ByVal service As String, ByVal selectedServiceCode As String) As Boolean

        Dim sDay As String
        sDay = CompanyHolyDay()
        If sDay <> "" Then
            MessageBox.Show("Selected day is holiday for " & sDay)
            DateTimePickerAppointment.Focus()
            Return True
        End If


        If ValidDay(TestAvailableDays) = False Then
            MessageBox.Show("Service is not available in the selected day")
            DateTimePickerAppointment.Focus()
            Return True
        End If


        SqlText = "select top 1 OffDayReason from PatientServiceOffDays where OffDayDate='" & DateTimePickerAppointment.Value.Date & "' and ServiceType='T' and ServiceCode=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@ServiceCode", If(selectedServiceCode, ""))
        da.SelectCommand = cmd
        If ds.Tables("OffDayReason") IsNot Nothing Then ds.Tables("OffDayReason").Clear()
        da.Fill(ds, "OffDayReason")
        If ds.Tables("OffDayReason").Rows.Count > 0 Then

            MessageBox.Show("Service is not available. " + ds.Tables("OffDayReason").Rows(0)(0).ToString)
            DateTimePickerAppointment.Focus()
            Return True
        End If


        ' The two dates after the query bound the whole day as from midnight up to, but not
        ' including, the next midnight, so appointments at any time of day are counted.
        If ValidNumberOfTest(GetSingleData("Registration", "NumberOfService", "select COUNT(Registration.TrackNumber) 'NumberOfService' from " & _
        "Registration inner join RegistrationItems on Registration .TrackNumber = RegistrationItems.TrackNumber " & _
        "where appointmentdate >= ? and appointmentdate < ? and JobType='T' and [Description]='" & Replace(selectedServiceCode, "'", "''") & "'", DateTimePickerAppointment.Value.Date, DateTimePickerAppointment.Value.Date.AddDays(1))) = False Then
            MessageBox.Show("Selected Service has reached the maximum limit for the selected day.")
            DateTimePickerAppointment.Focus()
            Return True

        End If

        Dim TestInDataGrid As String
        For R As Integer = 0 To DataGridView2.Rows.Count - 1
            DataGridView2.Rows(R).Selected = False
            TestInDataGrid = "Test" & selectedServiceCode
            ' A test already in the grid is rejected silently; the caller only resets
            ' ComboBoxTests.
            If TestInDataGrid = DataGridView2("Jobtype", R).Value & DataGridView2("ServiceCode", R).Value Then
                Return True
            End If

            ' Any row that is not a test, such as a consultation, rejects the test.
            If DataGridView2("Jobtype", R).Value.ToString.ToUpper <> "TEST" Then
                MessageBox.Show("Make separte registration for diagnostic")
                Return True
            End If

        Next R


        ' Any row returned means the service is inactive on that date, and its first column names
        ' the item in the message.
        SqlText = "exec spFindTestisActive '" & DateTimePickerAppointment.Value.Date & "', ?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@ServiceCode", If(selectedServiceCode, ""))
        da.SelectCommand = cmd
        If datasetLocal.Tables("FindTestisActive") IsNot Nothing Then datasetLocal.Tables("FindTestisActive").Clear()
        da.Fill(datasetLocal, "FindTestisActive")
        If datasetLocal.Tables("FindTestisActive").Rows.Count <> 0 Then
            MessageBox.Show(datasetLocal.Tables("FindTestisActive").Rows(0)(0) & " is not active for the selected day.")
            DateTimePickerAppointment.Focus()
            Return True
        End If


        ' As with the active check, any row returned means a day limit is reached, and its first
        ' column names the item.
        SqlText = "exec spFindTestLimits '" & DateTimePickerAppointment.Value.Date & "', ?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@ServiceCode", If(selectedServiceCode, ""))
        da.SelectCommand = cmd
        If datasetLocal.Tables("DayTestLimit") IsNot Nothing Then datasetLocal.Tables("DayTestLimit").Clear()
        da.Fill(datasetLocal, "DayTestLimit")
        If datasetLocal.Tables("DayTestLimit").Rows.Count <> 0 Then
            MessageBox.Show(datasetLocal.Tables("DayTestLimit").Rows(0)(0) & " has reached the maximum limit for the selected day.")
            DateTimePickerAppointment.Focus()
            Return True
        End If


        NotValiedSubDataTest = False


    End Function

    ''' <summary>
    ''' The service list carries each fee raised by the charge increase: a percent, or Tk added
    ''' when ComboBoxChargeIncreaseType says "Tk".
    ''' </summary>
    Private Sub LoadServices()
        Dim ByTaka As Boolean = ComboBoxChargeIncreaseType.Text.Trim = "Tk"
        ' The title keeps the base fee as text, while the ServiceFee column holds the raised fee.
        ' For a fee of 200 with 10 in the box, percent mode sends 1.1 and gives 220, and Tk mode
        ' adds 10 to give 210.
        SqlText = "select '' as ServiceCode,'' as ServiceType, '' as ServiceTitle, 0 as ServiceFee, '' as ServiceAvailableDays, 0 as ServiceMaxLimitPerDay, '' as ServiceRoom, 1 as ReportAfterDays Union select ServiceCode,ServiceType, ServiceTitle + ' # Charge: ' + cast(ServiceFee as varchar(15)),Round(ServiceFee" & IIf(ByTaka, "+", "*") & "?,0) as ServiceFee, ServiceAvailableDays, ServiceMaxLimitPerDay, ServiceRoom, coalesce(ReportAfterDays,1) as ReportAfterDays from ServiceSetup where ServiceStatus=1"
        cmd = New OleDbCommand(SqlText, Conn)
        ' Only the operator is put into the SQL text; the increase value is passed through the
        ' single positional parameter.
        cmd.Parameters.AddWithValue("?", IIf(ByTaka, Val(ComboBoxServiceIncreasePercent.Text), 1 + Val(ComboBoxServiceIncreasePercent.Text) * 0.01))
        da.SelectCommand = cmd
        If datasetLocal.Tables("NETSERVICELIST") IsNot Nothing Then datasetLocal.Tables("NETSERVICELIST").Clear()
        da.Fill(datasetLocal, "NETSERVICELIST")
        PopulateComboV2(ComboBoxTests, datasetLocal.Tables("NETSERVICELIST"), "ServiceTitle", "ServiceCode")
    End Sub

    ''' <summary>
    ''' Packages are the active services of type Package, shown as "Code # Charge: Fee # Title".
    ''' </summary>
    Private Sub LoadPackages()
        ' The picked text starts with the service code before the first " # ", followed by the
        ' base fee and the title.
        SqlText = "select '' as PackageTitle union select ServiceCode + ' # Charge: ' + cast(ServiceFee as varchar(15)) + ' # ' + ServiceTitle from ServiceSetup where ServiceStatus=1 and ServiceType='Package'"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If datasetLocal.Tables("NETPACKAGELIST") IsNot Nothing Then datasetLocal.Tables("NETPACKAGELIST").Clear()
        da.Fill(datasetLocal, "NETPACKAGELIST")
        PopulateCombo(ComboBoxPackages, datasetLocal, "NETPACKAGELIST", "PackageTitle")
    End Sub

    Private Sub LoadMarketing()
        ' Only active marketing entries are listed, after a blank name and code pair that means no
        ' selection.
        SqlText = "select '' as MARKETING_NAME, '' as MARKETING_CODE union select MARKETING_NAME, MARKETING_CODE from MarketingSetup Where MarketingActive=1"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If datasetLocal.Tables("NETMARKETINGLIST") IsNot Nothing Then datasetLocal.Tables("NETMARKETINGLIST").Clear()
        da.Fill(datasetLocal, "NETMARKETINGLIST")
        PopulateComboV2(ComboBoxMarketingBy, datasetLocal.Tables("NETMARKETINGLIST"), "MARKETING_NAME", "MARKETING_CODE")
    End Sub

    ''' <summary>
    ''' Appointment and report delivery start from the server's date; delivery is at the
    ''' PatientAppointmentReportOnTime setting.
    ''' </summary>
    Private Sub SetCurrentDate()
        ' The database server's clock is used, not the local one, so every client starts from the
        ' same date.
        Dim CurrentDate As Date = GetSingleData("AdminPage", "CurrentDate", "Select getdate() as CurrentDate from AdminPage")
        DateTimePickerAppointment.Value = CurrentDate
        DateTimePickerAppointTime.Value = CurrentDate
        DateTimePickerReportDeliveryDate.Value = CurrentDate.Date
        ' The stored time text is parsed as a TimeSpan and added to today's midnight, so a setting
        ' of 17:30:00 sets delivery for today at 17:30. DefaultPMS must hold at least one row.
        DateTimePickerReportDeliveryTime.Value = CurrentDate.Date + TimeSpan.Parse(datasetLocal.Tables("DefaultPMS").Rows(0)("PatientAppointmentReportOnTime").ToString)
    End Sub
End Class
