Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_AppointmentEvening
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' After ClearAll, the room number is blanked, the appointment date is reset through
    ''' SetCurrentDate, and focus goes back to the patient name so the next entry can be typed at
    ''' once.
    ''' </summary>
    Private Sub ButtonClear_Click(sender As Object, e As EventArgs) Handles ButtonClear.Click
        ClearAll()
        TextBoxRoomNumber.Text = ""
        SetCurrentDate()
        TextBoxPatientName.Focus()
    End Sub

    ''' <summary>
    ''' Lists the rows of a query in the general search window and returns the chosen row's cells
    ''' ("" when none is chosen).
    ''' </summary>
    Private Function SearchValues(ByVal Title As String, ByVal Query As String, ByVal ParamArray QueryValues() As Object) As String()
        ' gSearchValue is emptied first so that a pick left over from an earlier search is never
        ' read as this one's. The code reads gSearchValue straight after PassQuery returns, so it
        ' counts on the search window having written the chosen row there by then, its cells
        ' joined by "#".
        gSearchValue = ""
        Dim f As New FormGeneralSearch
        f.Text = Title
        f.PassQuery(Query, QueryValues)
        ' When nothing was chosen, "".Split("#") gives a one-element array holding "". Callers can
        ' therefore always test v(0) <> "" without checking the length first. For example,
        ' "D07#Name#Active" gives v(0) = "D07".
        Dim Values As String() = gSearchValue.Split("#")
        ' The value is cleared again after reading so that the GotFocus handlers of the request
        ' buttons, which act on any non-empty gSearchValue, do not pick up this result.
        gSearchValue = ""
        Return Values
    End Function

    Private Sub ButtonSearchReferBy_Click(sender As Object, e As EventArgs) Handles ButtonSearchReferBy.Click
        ' The code is the first column, so v(0) is the doctor code. Writing it into
        ' TextBoxDoctorCode fires TextBoxDoctorCode_TextChanged, which looks the name up in
        ' DoctorSetupRef and fills ComboBoxRefferedBy.
        Dim v As String() = SearchValues("Referred By", "select DOCTOR_CODE, Doctor_Name, Doctor_Status from DoctorSetup Where DoctorActive = 'True' and Doctor_Name<>'VOID'")
        If v(0) <> "" Then TextBoxDoctorCode.Text = v(0)
    End Sub

    Private Sub ButtonSearchConsultancy_Click(sender As Object, e As EventArgs) Handles ButtonSearchConsultancy.Click
        ' Writing the chosen code into TextBoxConsultantCode lets
        ' TextBoxConsultantCode_TextChanged select the matching name in ComboBoxConsultency.
        Dim v As String() = SearchValues("Consultancy", "select DOCTOR_CODE, Doctor_Name, Doctor_Fee, Doctor_Department from DoctorSetup Where DoctorActive = 'True' and Doctor_Name<>'VOID'")
        If v(0) <> "" Then TextBoxConsultantCode.Text = v(0)
    End Sub

    Private Sub ButtonSearchCareOf_Click(sender As Object, e As EventArgs) Handles ButtonSearchCareOf.Click
        ' The chosen code goes to TextBoxCareOfCode, whose TextChanged handler sets ComboBoxCareOf
        ' to the name from the CAREOF table.
        Dim v As String() = SearchValues("Care Of", "select CAREOF_CODE, CAREOf_NAME, CAREOF_STATUS from CareofSetup Where CareofActive='True' and CAREOf_NAME<>'VOID'")
        If v(0) <> "" Then TextBoxCareOfCode.Text = v(0)
    End Sub

    Private Sub ButtonSearchMarketing_Click(sender As Object, e As EventArgs) Handles ButtonSearchMarketing.Click
        ' The chosen code goes to TextBoxMarketingByCode, whose TextChanged handler fills
        ' ComboBoxMarketingBy from NETMARKETINGLIST.
        Dim v As String() = SearchValues("Marketing By", "select MARKETING_CODE, MARKETING_NAME from MarketingSetup Where MarketingActive=1")
        If v(0) <> "" Then TextBoxMarketingByCode.Text = v(0)
    End Sub

    Private Sub ButtonSearchService_Click(sender As Object, e As EventArgs) Handles ButtonSearchService.Click
        ' The chosen code goes to TextBoxServiceCode, whose TextChanged handler selects the
        ' matching title in ComboBoxTests.
        Dim v As String() = SearchValues("Services", "select ServiceCode, ServiceTitle, ServiceType, ServiceFee from ServiceSetup where ServiceStatus=1")
        If v(0) <> "" Then TextBoxServiceCode.Text = v(0)
    End Sub

    ''' <summary>
    ''' Finds the patients registered under the mobile number and takes the chosen one's ID.
    ''' </summary>
    Private Sub ButtonMobile_Click(sender As Object, e As EventArgs) Handles ButtonMobile.Click
        ' Without this check, an empty number would become the pattern "%%" and match every
        ' patient.
        If TextBoxMobile.Text.Trim = "" Then Exit Sub
        ' The number is passed as a parameter, wrapped in "%" on both sides, so it matches
        ' anywhere in PatientPhone2. For example, "0171" finds "+880171…" as well as "0171…".
        Dim v As String() = SearchValues("Patients of " & TextBoxMobile.Text.Trim, "select PatientId, PatientName, PatientPhone2, PatientAddressLine1 from Patient Where PatientPhone2 like ?", "%" & TextBoxMobile.Text.Trim & "%")
        If v(0) <> "" Then TextBoxPatientId.Text = v(0)
    End Sub

    ''' <summary>
    ''' The app requests of the appointment day; the chosen request number is loaded.
    ''' </summary>
    Private Sub ButtonAppsConsultancyRequests_Click(sender As Object, e As EventArgs) Handles ButtonAppsConsultancyRequests.Click
        ButtonAppsDiagRequests.Visible = False
        ' Unlike SearchValues, nothing is read after PassQuery here. The chosen row is taken up
        ' later by ButtonAppsConsultancyRequests_GotFocus, so the value is cleared first to keep a
        ' stale pick from being loaded.
        gSearchValue = ""
        Dim f As New FormGeneralSearch
        f.Text = "Apps Consultancy Requests"
        ' Only the date part of the picker is passed, so requests are matched on RequestDate for
        ' the whole appointment day, whatever time the picker holds.
        f.PassQuery("select RequestNo, DailyReqPosition, PatientName, PatientContactNo, DoctorCode, AppointmentTime from PatientAppointmentRequest Where RequestDate=?", DateTimePickerAppointment.Value.Date)
    End Sub

    Private Sub ButtonAppsConsultancyRequests_GotFocus(sender As Object, e As EventArgs) Handles ButtonAppsConsultancyRequests.GotFocus
        ' Focus returning to the button is where the search result is collected. With nothing
        ' picked, or with the value already taken, nothing happens.
        If gSearchValue = "" Then Exit Sub
        ' The first cell of the chosen row is the RequestNo column of the consultancy query.
        ' Clearing gSearchValue afterwards makes a later focus on the button do nothing.
        TextBoxAppsRequestNo.Text = gSearchValue.Split("#")(0)
        gSearchValue = ""
    End Sub

    Private Sub ButtonAppsDiagRequests_Click(sender As Object, e As EventArgs) Handles ButtonAppsDiagRequests.Click
        ButtonAppsDiagRequests.Visible = True
        ' As with the consultancy requests, the pick is collected on GotFocus, so any old value is
        ' cleared before the window opens.
        gSearchValue = ""
        Dim f As New FormGeneralSearch
        f.Text = "Apps Diagnostic Requests"
        f.PassQuery("select DailyReqPosition, RequestNo, PatientName, PatientContactNo, ServiceCodeList, AppointmentTime from PatientAppointmentRequestDiag Where RequestDate=?", DateTimePickerAppointment.Value.Date)
    End Sub

    Private Sub ButtonAppsDiagRequests_GotFocus(sender As Object, e As EventArgs) Handles ButtonAppsDiagRequests.GotFocus
        ' The first "#"-separated cell of the chosen row goes into TextBoxAppsRequestNo, and then
        ' the value is cleared so it is used only once.
        If gSearchValue = "" Then Exit Sub
        TextBoxAppsRequestNo.Text = gSearchValue.Split("#")(0)
        gSearchValue = ""
    End Sub

    Private Sub ButtonBarCodePrint_Click(sender As Object, e As EventArgs) Handles ButtonBarCodePrint.Click
        Dim BarcodeForm As New FormPrintBarCode
        BarcodeForm.TextBoxTrackNumber.Text = TextBoxTrackNumber.Text
        ' The bar height comes from the first row of the DefaultPMS table in datasetLocal, so that
        ' table must already be loaded with at least one row.
        BarcodeForm.ComboBoxBarcodeHeight.Text = datasetLocal.Tables("DefaultPMS").Rows(0)("BarCodeHeight").ToString
        BarcodeForm.LISBarcode8Bit = LISBarcode8Bit
        BarcodeForm.PrintBarCode(TextBoxTrackNumber.Text)
    End Sub

    Private Sub ButtonAddForm_Click(sender As Object, e As EventArgs) Handles ButtonAddForm.Click
        Dim NewForm As New FormForms
        NewForm.Text = "Patient Forms"
        ' Giving the new form this form's MdiParent opens it inside the same MDI container rather
        ' than as a separate window.
        NewForm.MdiParent = MdiParent
        NewForm.Show()
    End Sub

    Private Sub ButtonDoctorAppointment_Click(sender As Object, e As EventArgs) Handles ButtonDoctorAppointment.Click
        Dim f As New FilterPatientManagement
        f.Text = "Doctor Appointment"
        f.MdiParent = MdiParent
        f.Show()
    End Sub

    Private Sub ButtonPrePrescription_Click(sender As Object, e As EventArgs) Handles ButtonPrePrescription.Click
        ShowPrePrescriptionForm(TextBoxTrackNumber.Text)
    End Sub

    ''' <summary>
    ''' Opens the patient master on this patient to edit the basic information.
    ''' </summary>
    Private Sub ButtonPatientBasicInfo_Click(sender As Object, e As EventArgs) Handles ButtonPatientBasicInfo.Click
        ' With no patient ID there is no row to load, so no form is opened.
        If TextBoxPatientId.Text.Trim = "" Then Exit Sub
        Dim f As New Patient
        ' The new Patient form has its combos populated before LoadDataP fills it from the single
        ' row whose PatientID matches the ID passed for the "?".
        f.PopulateLocalCombos()
        f.LoadDataP("SELECT [PatientId],[PatientName],[PatientAddressLine2],[PatientPhone2] FROM Patient WHERE PatientID = ?", TextBoxPatientId.Text)
        f.MdiParent = MdiParent
        f.Show()
    End Sub

    ''' <summary>
    ''' A new service typed at the desk goes into ServiceSetup under the next code and onto the bill.
    ''' </summary>
    Private Sub ButtonAddNewService_Click(sender As Object, e As EventArgs) Handles ButtonAddNewService.Click
        ' Val turns a blank or non-numeric amount into 0, so the amount must be a positive number.
        ' Because Or does not short-circuit, all three tests are always evaluated.
        If TextBoxNewServiceName.Text.Trim = "" Or Val(TextBoxNewServiceAmount.Text) <= 0 Or ComboBoxNewServiceGroup.Text.Trim = "" Then
            MessageBox.Show("Provide service name, group and amount", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' A service is treated as a duplicate when a row already has exactly this title, so the
        ' same name is never saved under two codes.
        If GetSingleData("ServiceSetup", "ServiceCode", "select ServiceCode from ServiceSetup where ServiceTitle=?", TextBoxNewServiceName.Text.Trim) <> "" Then
            MessageBox.Show("Service already exists", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The numeric part of every code starting with "S" is taken, the largest plus one is
        ' padded with "000", and the last three characters are kept. For example, a maximum of 41
        ' gives 42, then "00042", then "S042". If GetSingleData returns an empty string, Val gives
        ' 0 and the code is "S001".
        Dim NewCode As String = "S" & Microsoft.VisualBasic.Right("000" & (Val(GetSingleData("ServiceSetup", "Code", "select max(cast(substring(ServiceCode, 2, 10) as integer)) as Code from ServiceSetup where ServiceCode like 'S%'")) + 1), 3)
        ' OleDb binds "?" placeholders by position, so the seven values added below must stay in
        ' this column order. The status, available days, daily limit, room and report days are
        ' fixed literals.
        SqlText = "insert into ServiceSetup (ServiceCode, ServiceTitle, ServiceType, ServiceGroup, ServiceFee, RF, IrregularService, ServiceStatus, ServiceAvailableDays, ServiceMaxLimitPerDay, ServiceRoom, ReportAfterDays) values (?,?,?,?,?,?,?,1,'1234567','0','',1)"
        cmd = New OleDbCommand(SqlText, Conn)
        ' The group text fills both ServiceType and ServiceGroup. The RF amount is passed as text,
        ' and the irregular flag as a Boolean.
        For Each Value As Object In New Object() {NewCode, TextBoxNewServiceName.Text.Trim, ComboBoxNewServiceGroup.Text.Trim, ComboBoxNewServiceGroup.Text.Trim, Val(TextBoxNewServiceAmount.Text), Val(TextBoxNewServiceRF.Text).ToString, CheckBoxIrregularService.Checked}
            cmd.Parameters.AddWithValue("?", Value)
        Next
        Try
            ' An insert error is shown in a message box rather than thrown. The connection is
            ' closed after the Try in either case, and the steps below then run.
            Conn.Open()
            cmdresults = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
        Conn.Close()
        ' The service list is reloaded before the new code is written below.
        ' TextBoxServiceCode_TextChanged then looks that code up in NETSERVICELIST to select it in
        ' ComboBoxTests.
        LoadServices()
        TextBoxNewServiceName.Text = ""
        TextBoxNewServiceAmount.Text = ""
        TextBoxNewServiceRF.Text = ""
        TextBoxServiceCode.Text = NewCode
    End Sub

    Private Sub TextBoxServiceCode_TextChanged(sender As Object, e As EventArgs) Handles TextBoxServiceCode.TextChanged
        If TextBoxServiceCode.Text.Trim = "" Then Exit Sub
        ' Single quotes are doubled because the DataTable.Select filter is a string expression.
        ' For example, the code O'1 becomes 'O''1'. Without this, an apostrophe would end the
        ' literal early and break the filter.
        Dim Rows() As DataRow = datasetLocal.Tables("NETSERVICELIST").Select("ServiceCode = '" & TextBoxServiceCode.Text.Trim.Replace("'", "''") & "'")
        ' FindStringExact returns -1 when the title is not listed, and setting SelectedIndex to -1
        ' leaves nothing selected.
        If Rows.Length > 0 Then ComboBoxTests.SelectedIndex = ComboBoxTests.FindStringExact(Rows(0)("ServiceTitle"))
    End Sub

    Private Sub TextBoxConsultantCode_TextChanged(sender As Object, e As EventArgs) Handles TextBoxConsultantCode.TextChanged
        If TextBoxConsultantCode.Text.Trim = "" Then Exit Sub
        Dim Rows() As DataRow = datasetLocal.Tables("DoctorSetupConsultancy").Select("DOCTOR_CODE = '" & TextBoxConsultantCode.Text.Trim.Replace("'", "''") & "'")
        ' An unknown code matches no row, so the combo is left as it was.
        If Rows.Length > 0 Then ComboBoxConsultency.SelectedIndex = ComboBoxConsultency.FindStringExact(Rows(0)("Doctor_Name"))
    End Sub

    Private Sub TextBoxDoctorCode_TextChanged(sender As Object, e As EventArgs) Handles TextBoxDoctorCode.TextChanged
        If TextBoxDoctorCode.Text.Trim = "" Then Exit Sub
        Dim Rows() As DataRow = datasetLocal.Tables("DoctorSetupRef").Select("DOCTOR_CODE = '" & TextBoxDoctorCode.Text.Trim.Replace("'", "''") & "'")
        If Rows.Length = 0 Then Exit Sub
        ' ReferredBy keeps the matched doctor code for use beyond this handler.
        ReferredBy = Rows(0)("DOCTOR_CODE")
        ' The name is written only when it differs. This keeps the combo's own change handling
        ' from being run again by an assignment that changes nothing.
        If ComboBoxRefferedBy.Text <> Rows(0)("Doctor_Name") Then ComboBoxRefferedBy.Text = Rows(0)("Doctor_Name")
    End Sub

    Private Sub TextBoxCareOfCode_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCareOfCode.TextChanged
        If TextBoxCareOfCode.Text.Trim = "" Then Exit Sub
        Dim Rows() As DataRow = datasetLocal.Tables("CAREOF").Select("CAREOF_CODE = '" & TextBoxCareOfCode.Text.Trim.Replace("'", "''") & "'")
        ' The comparison stops this handler and ComboBoxCareOf_SelectedIndexChanged from setting
        ' each other again when code and name already agree.
        If Rows.Length > 0 AndAlso ComboBoxCareOf.Text <> Rows(0)("CAREOF_NAME") Then ComboBoxCareOf.Text = Rows(0)("CAREOF_NAME")
    End Sub

    Private Sub ComboBoxCareOf_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCareOf.SelectedIndexChanged
        ' Before the CAREOF table has been loaded there is nothing to match against, so nothing is
        ' done.
        If datasetLocal.Tables("CAREOF") Is Nothing Then Exit Sub
        Dim Rows() As DataRow = datasetLocal.Tables("CAREOF").Select("CAREOF_NAME = '" & ComboBoxCareOf.Text.Replace("'", "''") & "'")
        ' A name not found in CAREOF blanks the code, so a stale code is never left beside an
        ' unrelated name.
        TextBoxCareOfCode.Text = If(Rows.Length > 0, Rows(0)("CAREOF_CODE").ToString, "")
    End Sub

    Private Sub TextBoxMarketingByCode_TextChanged(sender As Object, e As EventArgs) Handles TextBoxMarketingByCode.TextChanged
        ' Nothing is done for a blank code or before NETMARKETINGLIST is loaded. Because Or does
        ' not short-circuit, both tests are always evaluated.
        If TextBoxMarketingByCode.Text.Trim = "" Or datasetLocal.Tables("NETMARKETINGLIST") Is Nothing Then Exit Sub
        Dim Rows() As DataRow = datasetLocal.Tables("NETMARKETINGLIST").Select("MARKETING_CODE = '" & TextBoxMarketingByCode.Text.Trim.Replace("'", "''") & "'")
        If Rows.Length > 0 Then ComboBoxMarketingBy.Text = Rows(0)("MARKETING_NAME")
    End Sub

    Private Sub TextBoxPackageCode_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPackageCode.TextChanged
        If TextBoxPackageCode.Text.Trim = "" Then Exit Sub
        For i As Integer = 0 To ComboBoxPackages.Items.Count - 1
            ' Package items read "code # Charge: amount". Only the part before the first "#" is
            ' compared with the typed code, and the first exact match is selected.
            If ComboBoxPackages.GetItemText(ComboBoxPackages.Items(i)).Split("#")(0).Trim = TextBoxPackageCode.Text.Trim Then
                ComboBoxPackages.SelectedIndex = i
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' A package is billed at its own charge: the discount box takes what the items' charge exceeds it by.
    ''' </summary>
    Private Sub ComboBoxPackages_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPackages.SelectedIndexChanged
        If ComboBoxPackages.Text.Trim = "" Then
            TextBoxPackageCode.Text = ""
            Exit Sub
        End If
        ' Taking the code back from the selected text keeps TextBoxPackageCode in step when the
        ' package is picked from the list rather than typed.
        TextBoxPackageCode.Text = ComboBoxPackages.Text.Split("#")(0).Trim
        ' This expects the item text to hold a "#". For example, "P3 # Charge: 5000" gives
        ' PackageCharge 5000.
        Dim PackageCharge As Double = Val(ComboBoxPackages.Text.Split("#")(1).Replace("Charge:", "").Trim)
        ' If the registration total is 6200 and the package charge is 5000, the discount becomes
        ' 1200. When the total is at or below the package charge, the discount box is left
        ' unchanged.
        If Val(TextBoxTotalRegistrationCharge.Text) > PackageCharge Then TextBoxDiscountAmount.Text = Val(TextBoxTotalRegistrationCharge.Text) - PackageCharge
    End Sub

    Private Sub ComboBoxPackages_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxPackages.TextChanged
        If ComboBoxPackages.Text.Trim = "" Then TextBoxPackageCode.Text = ""
    End Sub

    Private Sub ComboBoxPackages_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxPackages.LostFocus
        ' Text that matches no item exactly is blanked. Through ComboBoxPackages_TextChanged, this
        ' also clears the package code, so only listed packages can stay chosen.
        If ComboBoxPackages.FindStringExact(ComboBoxPackages.Text) < 0 Then ComboBoxPackages.Text = ""
    End Sub

    ''' <summary>
    ''' The B2B organisations are those with a facility row; only a ticked B2B registration picks one.
    ''' </summary>
    Private Sub CheckBoxB2B_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxB2B.CheckedChanged
        ComboBoxB2BOrganization.Enabled = CheckBoxB2B.Checked
        ' Unticking B2B blanks the organisation, so no organisation stays chosen for a
        ' registration that is not B2B.
        If Not CheckBoxB2B.Checked Then
            ComboBoxB2BOrganization.Text = ""
            Exit Sub
        End If
        ' The union adds an empty row, so the combo offers a blank choice. UNION also removes
        ' duplicate client names.
        SqlText = "select '' as B2BClient union select distinct B2BClient from PatientB2BFacility"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' DataAdapter.Fill adds rows to an existing table, so the table is cleared first to stop
        ' the list growing each time the box is ticked.
        If datasetLocal.Tables("B2BClient") IsNot Nothing Then datasetLocal.Tables("B2BClient").Clear()
        da.Fill(datasetLocal, "B2BClient")
        PopulateCombo(ComboBoxB2BOrganization, datasetLocal, "B2BClient", "B2BClient")
    End Sub

    ''' <summary>
    ''' The items already on the bill take the chosen organisation's discount for their service
    ''' type, off the service's fee (the evening bill shows each item net of its discount).
    ''' </summary>
    Private Sub ComboBoxB2BOrganization_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxB2BOrganization.SelectedIndexChanged
        ' Nothing is done unless B2B is ticked and an organisation is named.
        If Not CheckBoxB2B.Checked Or ComboBoxB2BOrganization.Text = "" Then Exit Sub
        For r As Integer = 0 To DataGridView2.Rows.Count - 1
            ' The fee is read again from ServiceSetup for each row's code. Appending "" turns an
            ' empty cell into "" rather than Nothing.
            Dim Fee As Double = Val(GetSingleData("ServiceSetup", "ServiceFee", "select ServiceFee from ServiceSetup where ServiceCode=?", DataGridView2.Item("ServiceCode", r).Value & ""))
            Dim sType As String = DataGridView2.Item("ServiceType1", r).Value & ""
            Dim Percent As Double = GetB2BFacilityValue("DiscountPercent", ComboBoxB2BOrganization.Text, sType)
            Dim Fixed As Double = GetB2BFacilityValue("DiscountAmount", ComboBoxB2BOrganization.Text, sType)
            ' Rows whose service has no fee are skipped, which also keeps the division below from
            ' dividing by zero.
            If Fee = 0 Then Continue For
            ' A fixed discount takes the place of the percent, converted to a share of the fee.
            ' For example, a fee of 800 and a fixed 200 give 25 %, and the amount becomes 600.
            ' With a percent only, a fee of 1000 at 15 % gives 850, rounded to a whole number.
            If Fixed > 0 Then Percent = Fixed * 100 / Fee
            DataGridView2.Item("DiscountPercent", r).Value = Percent
            DataGridView2.Item("Amount", r).Value = Math.Round(Fee - Fee * Percent / 100, 0)
        Next
        ' The totals are recalculated once, after every row has been updated.
        CalculateTotalRegistrationCharge()
    End Sub

    Private Sub ComboBoxChargeIncreaseType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxChargeIncreaseType.SelectedIndexChanged
        ' Changing the increase type reloads the services, but only once the service list exists.
        ' This avoids a load while the form is still being set up.
        If datasetLocal.Tables("NETSERVICELIST") IsNot Nothing Then LoadServices()
    End Sub

    Private Sub ComboBoxServiceIncreasePercent_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxServiceIncreasePercent.TextChanged
        If datasetLocal.Tables("NETSERVICELIST") IsNot Nothing Then LoadServices()
    End Sub

    ''' <summary>
    ''' "Type # Days # Fee": the consultation on the bill is charged the fee of the chosen type.
    ''' </summary>
    Private Sub ComboBoxConsultancyTypeWithFee_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxConsultancyTypeWithFee.SelectedIndexChanged
        Dim Parts As String() = ComboBoxConsultancyTypeWithFee.Text.Split("#")
        ' Text without three "#"-separated parts is not a full type entry, so the bill is left
        ' untouched.
        If Parts.Length < 3 Then Exit Sub
        For r As Integer = 0 To DataGridView2.Rows.Count - 1
            ' Only rows whose Jobtype is "Consultency", spelled as stored, are repriced. For
            ' example, "Follow-up # 7 # 500" sets the note to "Follow-up" and the amount to 500.
            If DataGridView2.Item("Jobtype", r).Value & "" = "Consultency" Then
                DataGridView2.Item("ItemNote", r).Value = Parts(0).Trim
                DataGridView2.Item("Amount", r).Value = Val(Parts(2))
            End If
        Next
        CalculateTotalRegistrationCharge()
    End Sub

    ''' <summary>
    ''' The police stations offered are those of the district.
    ''' </summary>
    Private Sub ComboBoxDistrict_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxDistrict.SelectedIndexChanged
        If ComboBoxDistrict.Text.Trim = "" Then Exit Sub
        ' Each entry is "station, district", which ComboBoxPoliceStation_SelectedIndexChanged
        ' splits back apart. The leading empty row gives a blank choice. OleDb binds the "?" by
        ' position, so the parameter name does not matter.
        SqlText = "select '' as Thana union select Thana + ', ' + District as Thana from BangladeshLocationsThana where District=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@District", ComboBoxDistrict.Text.Trim)
        da.SelectCommand = cmd
        ' Fill appends to an existing table, so the old district's stations are cleared first.
        If ds.Tables("Thana") IsNot Nothing Then ds.Tables("Thana").Clear()
        da.Fill(ds, "Thana")
        ' Repopulating the combo replaces its text, so the station already typed is saved and put
        ' back afterwards.
        Dim Typed As String = ComboBoxPoliceStation.Text
        PopulateCombo(ComboBoxPoliceStation, ds, "Thana", "Thana")
        ComboBoxPoliceStation.Text = Typed
    End Sub

    Private Sub ComboBoxDistrict_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxDistrict.TextChanged
        ' Blanking the district blanks the station, which through
        ' ComboBoxPoliceStation_TextChanged also blanks the union.
        If ComboBoxDistrict.Text.Trim = "" Then ComboBoxPoliceStation.Text = ""
    End Sub

    ''' <summary>
    ''' "Station, District": the district follows the station chosen.
    ''' </summary>
    Private Sub ComboBoxPoliceStation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPoliceStation.SelectedIndexChanged
        ' The comma added at the end makes Split always return at least two parts. "Kotwali"
        ' becomes ["Kotwali", ""], which leaves the district alone. "Kotwali, Dhaka" gives "
        ' Dhaka", trimmed to "Dhaka".
        Dim Parts As String() = (ComboBoxPoliceStation.Text & ",").Split(",")
        ' The district is written only when it differs, so that its own handlers do not reload the
        ' station list needlessly.
        If Parts(1).Trim <> "" And ComboBoxDistrict.Text <> Parts(1).Trim Then ComboBoxDistrict.Text = Parts(1).Trim
    End Sub

    Private Sub ComboBoxPoliceStation_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxPoliceStation.TextChanged
        If ComboBoxPoliceStation.Text.Trim = "" Then ComboBoxPatientUnion.Text = ""
    End Sub

    Private Sub ComboBoxPatientUnion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPatientUnion.SelectedIndexChanged
        ' The selected item's text is written back trimmed, so the box never holds padding from
        ' the list.
        If ComboBoxPatientUnion.SelectedIndex >= 0 Then ComboBoxPatientUnion.Text = ComboBoxPatientUnion.GetItemText(ComboBoxPatientUnion.SelectedItem).Trim
    End Sub

    Private Sub ComboBoxPatientUnion_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxPatientUnion.LostFocus
        ComboBoxPatientUnion.Text = ComboBoxPatientUnion.Text.Trim
    End Sub

    ''' <summary>
    ''' Enter moves on to the next box, as Tab does.
    ''' </summary>
    Private Sub EnterToNextControl(sender As Object, e As KeyEventArgs) Handles ComboBoxPatientAgeDay.KeyDown, ComboBoxPatientAgeMonth.KeyDown, ComboBoxPatientAgeYear.KeyDown, ComboBoxPatientUnion.KeyDown, ComboBoxRefferedBy.KeyDown, ComboBoxSex.KeyDown, TextBoxPatientName.KeyDown, TextBoxRoomNumber.KeyDown, TextBoxWard.KeyDown, TextBoxDiscountAmount.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' SuppressKeyPress keeps Enter from reaching the control. SelectNextControl then moves
            ' forward through tab stops, into nested containers, and wraps around at the end.
            e.SuppressKeyPress = True
            SelectNextControl(sender, True, True, True, True)
        End If
    End Sub

    Private Sub TextBoxMobile_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxMobile.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            ' The mobile search runs only while no patient is loaded and a number has been typed,
            ' so Enter on a known patient just moves on.
            If TextBoxPatientId.Text = "" And TextBoxMobile.Text.Trim <> "" Then ButtonMobile.PerformClick()
            SelectNextControl(TextBoxMobile, True, True, True, True)
        End If
    End Sub

    Private Sub TextBoxReceivedAmount_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxReceivedAmount.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            ' Enter on the received amount goes straight to ButtonAddNew, the next step after
            ' payment is entered.
            ButtonAddNew.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Ages take digits only; the union box keeps Enter out of its text.
    ''' </summary>
    Private Sub AgeKeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxPatientAgeDay.KeyPress, ComboBoxPatientAgeMonth.KeyPress, ComboBoxPatientAgeYear.KeyPress, ComboBoxPatientUnion.KeyPress
        If sender Is ComboBoxPatientUnion Then
            ' In the union box only Enter is swallowed and any other key is allowed. The age boxes
            ' take only digits and control keys, such as Backspace.
            If e.KeyChar = ChrW(13) Then e.Handled = True
        ElseIf Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub AgeLostFocus(sender As Object, e As EventArgs) Handles ComboBoxPatientAgeDay.LostFocus, ComboBoxPatientAgeMonth.LostFocus, ComboBoxPatientAgeYear.LostFocus
        ' A blank age becomes "0", so the age fields always hold a number. The new text fires
        ' AgeTextChanged again.
        If CType(sender, ComboBox).Text.Trim = "" Then CType(sender, ComboBox).Text = "0"
    End Sub

    ''' <summary>
    ''' The age typed gives the birth date, as SaveRecord counts it back from today.
    ''' </summary>
    Private Sub AgeTextChanged(sender As Object, e As EventArgs) Handles ComboBoxPatientAgeDay.TextChanged, ComboBoxPatientAgeMonth.TextChanged, ComboBoxPatientAgeYear.TextChanged, ComboBoxPatientAgeDay.SelectedIndexChanged, ComboBoxPatientAgeMonth.SelectedIndexChanged, ComboBoxPatientAgeYear.SelectedIndexChanged
        ' While the picker has focus, its own ValueChanged handler is writing these boxes, so
        ' recalculating here would feed back into the picker.
        If DateTimePickerBirthDate.Focused Then Exit Sub
        ' Years, then months, then days are subtracted from today. For example, an age of 30
        ' years, 2 months and 5 days gives the date 30 years, 2 months and 5 days before today.
        DateTimePickerBirthDate.Value = Now.Date.AddYears(-Val(ComboBoxPatientAgeYear.Text)).AddMonths(-Val(ComboBoxPatientAgeMonth.Text)).AddDays(-Val(ComboBoxPatientAgeDay.Text))
    End Sub

    ''' <summary>
    ''' A birth date picked gives the age in years, months and days.
    ''' </summary>
    Private Sub DateTimePickerBirthDate_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerBirthDate.ValueChanged
        ' Only a date the user changes in the picker is turned into an age. Values set by
        ' AgeTextChanged are ignored, which stops the two handlers from calling each other.
        If Not DateTimePickerBirthDate.Focused Then Exit Sub
        Dim Birth As Date = DateTimePickerBirthDate.Value.Date
        ' DateDiff by year counts calendar-year boundaries crossed. For someone whose birthday
        ' falls later in the year than today, it is one too many, and the next line takes it back.
        Dim Years As Integer = DateDiff(DateInterval.Year, Birth, Now.Date)
        If Birth.AddYears(Years) > Now.Date Then Years -= 1
        ' Months are counted from the last birthday and corrected in the same way, so the days
        ' that remain are always fewer than a month.
        Dim Months As Integer = DateDiff(DateInterval.Month, Birth.AddYears(Years), Now.Date)
        If Birth.AddYears(Years).AddMonths(Months) > Now.Date Then Months -= 1
        ComboBoxPatientAgeYear.Text = Years
        ComboBoxPatientAgeMonth.Text = Months
        ComboBoxPatientAgeDay.Text = DateDiff(DateInterval.Day, Birth.AddYears(Years).AddMonths(Months), Now.Date)
    End Sub

    ''' <summary>
    ''' Payment other than cash needs its transaction; the EFT charge is added to the bill.
    ''' </summary>
    Private Sub ComboBoxPaymentType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPaymentType.SelectedIndexChanged
        ' Any payment type other than "Cash" opens the transaction ID and details boxes.
        TextBoxTransactionID.Enabled = ComboBoxPaymentType.Text <> "Cash"
        TextBoxPaymentDetails.Enabled = ComboBoxPaymentType.Text <> "Cash"
        ' Cash carries no EFT charge. The totals are then recomputed straight away, because
        ' changing the payment type does not change TextBoxTotalBill.
        If ComboBoxPaymentType.Text = "Cash" Then TextBoxEFTChargeParcent.Text = "0"
        TextBoxTotalBill_TextChanged(sender, e)
    End Sub

    Private Sub TextBoxTotalBill_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTotalBill.TextChanged
        ' For example, a bill of 2000 at an EFT percent of 1.5 gives a charge of 30.00 and a final
        ' bill of 2030.
        TextBoxEFTCharge.Text = Math.Round(Val(TextBoxTotalBill.Text) * Val(TextBoxEFTChargeParcent.Text) / 100, 2)
        TextBoxFinalBillWithEFT.Text = Val(TextBoxTotalBill.Text) + Val(TextBoxEFTCharge.Text)
    End Sub

    ''' <summary>
    ''' The discount percent gives the discount amount, of the tests' charge only when so ticked.
    ''' </summary>
    Private Sub TextBoxDiscountPercent_TextChanged(sender As Object, e As EventArgs) Handles TextBoxDiscountPercent.TextChanged
        ' Only a percent the user types is acted on. When other code writes this box, the discount
        ' amount is not recomputed.
        If Not TextBoxDiscountPercent.Focused Then Exit Sub
        ' When tests-only discount is ticked, the base is the total test charge; otherwise it is
        ' the whole registration charge. For example, 10 % of 3500 gives a discount of 350.
        Dim Base As Double = IIf(CheckBoxOverallDiscountTestOnly.Checked, Val(TextBoxTotalTestCharge.Text), Val(TextBoxTotalRegistrationCharge.Text))
        TextBoxDiscountAmount.Text = Math.Round(Base * Val(TextBoxDiscountPercent.Text) / 100, 0)
        SetServiceTypeDiscountAmount()
    End Sub

    Private Sub CheckBoxOverallDiscountTestOnly_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxOverallDiscountTestOnly.CheckedChanged
        ' With no percent there is nothing to redo. Otherwise the same percent is applied to the
        ' newly chosen base.
        If Val(TextBoxDiscountPercent.Text) = 0 Then Exit Sub
        Dim Base As Double = IIf(CheckBoxOverallDiscountTestOnly.Checked, Val(TextBoxTotalTestCharge.Text), Val(TextBoxTotalRegistrationCharge.Text))
        TextBoxDiscountAmount.Text = Math.Round(Base * Val(TextBoxDiscountPercent.Text) / 100, 0)
        SetServiceTypeDiscountAmount()
    End Sub

    ''' <summary>
    ''' A receipt neither shown nor printed would be lost, so one of the two stays ticked.
    ''' </summary>
    Private Sub CheckBoxShowReport_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxShowReport.CheckedChanged
        ' Unticking "show" forces "print" on.
        If Not CheckBoxShowReport.Checked Then CheckBoxMoneyReceiptPrint.Checked = True
    End Sub

    Private Sub DataGridView2_UserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs) Handles DataGridView2.UserDeletingRow
        ' SupportingParent takes the service code of the row being deleted before the row leaves
        ' the grid. An empty cell gives "".
        SupportingParent = e.Row.Cells("ServiceCode").Value & ""
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        If e.RowIndex >= 0 Then DataGridView1.Rows(e.RowIndex).Selected = True
    End Sub

    ''' <summary>
    ''' A discount percent typed on a service type gives its discount, up to the user's limit for the
    ''' type; the header discount is their sum.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' Nothing is done while formStatus is 0 or for the header row, whose index is -1. Only
        ' edits to the LessP column go further.
        If formStatus = 0 Or e.RowIndex < 0 Then Exit Sub
        If e.ColumnIndex <> DataGridView1.Columns("LessP").Index Then Exit Sub
        With DataGridView1
            Dim Percent As Double = Val(.Item("LessP", e.RowIndex).Value)
            ' The per-type limit applies only when no package is chosen. For example, with a limit
            ' of 10 and 15 typed, the discount is worked at 10 %, so a bill of 2000 gives 200.
            If Percent > Val(.Item("DiscountPercentLimit", e.RowIndex).Value) And ComboBoxPackages.Text = "" Then
                MessageBox.Show("You can provide maximum " & Val(.Item("DiscountPercentLimit", e.RowIndex).Value) & " % discount", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Percent = Val(.Item("DiscountPercentLimit", e.RowIndex).Value)
            End If
            .Item("Discount", e.RowIndex).Value = Math.Round(Val(.Item("Bill", e.RowIndex).Value) * Percent / 100, 0)
            Dim Total As Double = 0
            ' The header discount is the sum of the rounded discounts of every service type row.
            For r As Integer = 0 To .Rows.Count - 1
                Total += Val(.Item("Discount", r).Value)
            Next
            TextBoxDiscountAmount.Text = Total
        End With
    End Sub

    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        ' The grid reuses its editing control from one edit to the next. Removing the handler
        ' before adding it keeps it attached only once.
        RemoveHandler e.Control.KeyPress, AddressOf NumberKeyPress
        AddHandler e.Control.KeyPress, AddressOf NumberKeyPress
    End Sub

    Private Sub NumberKeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxServiceTypeAmount.KeyPress
        ' Digits, control keys such as Backspace, and the decimal point are let through, and every
        ' other key is dropped.
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) And e.KeyChar <> "."c Then e.Handled = True
    End Sub

    Private Sub DataGridView1_GotFocus(sender As Object, e As EventArgs) Handles DataGridView1.GotFocus
        If DataGridView1.CurrentRow IsNot Nothing Then DataGridView1.CurrentRow.Selected = True
    End Sub

    Private Sub DataGridView1_Scroll(sender As Object, e As ScrollEventArgs) Handles DataGridView1.Scroll
        ' The cell being edited is committed on scroll, so CellValueChanged runs and the totals
        ' take in the value typed.
        DataGridView1.EndEdit()
    End Sub

    Private Sub DataGridView1_Sorted(sender As Object, e As EventArgs) Handles DataGridView1.Sorted
        DataGridView1.ClearSelection()
        ' After sorting, only the current row is shown as selected.
        If DataGridView1.CurrentRow IsNot Nothing Then DataGridView1.CurrentRow.Selected = True
    End Sub

    ''' <summary>
    ''' TextBoxServiceTypeAmount takes the payment of the service type selected in the grid; the
    ''' amount received is the sum of those payments.
    ''' </summary>
    Private Sub TextBoxServiceTypeAmount_GotFocus(sender As Object, e As EventArgs) Handles TextBoxServiceTypeAmount.GotFocus
        ' The current row's payment is loaded for editing and selected, so typing replaces it.
        If DataGridView1.CurrentRow IsNot Nothing Then TextBoxServiceTypeAmount.Text = DataGridView1.CurrentRow.Cells("Payment").Value & ""
        TextBoxServiceTypeAmount.SelectAll()
    End Sub

    Private Sub TextBoxServiceTypeAmount_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxServiceTypeAmount.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SetServiceTypeAmount()
        End If
    End Sub

    Private Sub TextBoxServiceTypeAmount_LostFocus(sender As Object, e As EventArgs) Handles TextBoxServiceTypeAmount.LostFocus
        SetServiceTypeAmount()
    End Sub

    Private Sub SetServiceTypeAmount()
        ' Without a current row, or with an empty box, there is nothing to apply. After Enter has
        ' applied the value and cleared the box, the LostFocus call therefore returns here without
        ' applying it again.
        If DataGridView1.CurrentRow Is Nothing Or TextBoxServiceTypeAmount.Text.Trim = "" Then Exit Sub
        With DataGridView1.CurrentRow
            ' A payment can be no more than the row's bill less its discount. For example, a bill
            ' of 1500 with a discount of 300 caps a typed 1400 at 1200.
            .Cells("Payment").Value = Math.Min(Val(TextBoxServiceTypeAmount.Text), Val(.Cells("Bill").Value) - Val(.Cells("Discount").Value))
        End With
        Dim Total As Double = 0
        For r As Integer = 0 To DataGridView1.Rows.Count - 1
            Total += Val(DataGridView1.Item("Payment", r).Value)
        Next
        ' The amount received is always rebuilt from all the rows' payments rather than adjusted
        ' by the change.
        TextBoxReceivedAmount.Text = Total
        TextBoxServiceTypeAmount.Text = ""
    End Sub

    Private Sub LabelCareOf_Click(sender As Object, e As EventArgs) Handles LabelCareOf.Click
        ' Clicking the label opens the same search as its button.
        ButtonSearchCareOf.PerformClick()
    End Sub

    Private Sub LabelReferredBy_Click(sender As Object, e As EventArgs) Handles LabelReferredBy.Click
        ButtonSearchReferBy.PerformClick()
    End Sub

    Private Sub TextBoxLastTrackNumber_Click(sender As Object, e As EventArgs) Handles TextBoxLastTrackNumber.Click
        TextBoxLastTrackNumber.SelectAll()
    End Sub

    ''' <summary>
    ''' A phone number keeps its digits (and a leading +) only.
    ''' </summary>
    Private Sub TextBoxMobile_TextChanged(sender As Object, e As EventArgs) Handles TextBoxMobile.TextChanged
        ' Every character that is not a digit is removed, except a "+" at the very start. For
        ' example, "+12 34-56" becomes "+123456", and a "+" found anywhere else is dropped.
        Dim Number As String = System.Text.RegularExpressions.Regex.Replace(TextBoxMobile.Text, "(?!^\+)[^0-9]", "")
        If Number <> TextBoxMobile.Text Then
            TextBoxMobile.Text = Number
            ' Setting Text moves the caret to the start, so it is put back at the end for typing
            ' to continue.
            TextBoxMobile.SelectionStart = Number.Length
        End If
    End Sub

    ''' <summary>
    ''' A name begins with its first letter, never with spaces.
    ''' </summary>
    Private Sub TextBoxPatientName_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPatientName.TextChanged
        ' Setting Text fires this handler again, and the second pass finds no leading space and
        ' stops.
        If TextBoxPatientName.Text.StartsWith(" ") Then TextBoxPatientName.Text = TextBoxPatientName.Text.TrimStart
    End Sub

    Private Sub TextBoxPatientName_LostFocus(sender As Object, e As EventArgs) Handles TextBoxPatientName.LostFocus
        ' Trailing spaces, which typing allows, are removed only when the user leaves the box.
        TextBoxPatientName.Text = TextBoxPatientName.Text.Trim
    End Sub

    Private Sub TextBoxTrackNumber_GotFocus(sender As Object, e As EventArgs) Handles TextBoxTrackNumber.GotFocus
        TextBoxTrackNumber.SelectAll()
    End Sub

    Private Sub TextBoxTrackNumber_LostFocus(sender As Object, e As EventArgs) Handles TextBoxTrackNumber.LostFocus
        TextBoxTrackNumber.Text = TextBoxTrackNumber.Text.Trim
    End Sub
End Class
