' Prepares the evening appointment registration form when it opens and shows the signed-in user's
' takings for today. The Load handler runs a long chain of lookup queries: doctors for referral
' and consultancy, care-of names, PMS default settings, preparations, holidays, locations,
' health-card discounts, departments, payment types and today's patient names. It binds most of
' them to combo boxes and copies the settings into check boxes and form fields. Every query reuses
' the shared SqlText, cmd and da members of RegisterMicrosoftVisualStudio, so each step rebuilds
' the command, points the adapter at it, clears the target table if it exists and then fills it.
' Results land either in the form's datasetLocal or in the shared ds, and the order matters:
' DoctorSetupRef must be filled before the default referrer is matched against it.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting
Imports DicomImageViewer
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient


Partial Public Class PMS_AppointmentEvening
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form loads; if AppointmentStop returns True midway, the rest of the setup
    ''' never runs because End closes the application.
    ''' </summary>
    Private Sub PMS_AppointmentEvening_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Empties the shared ds so that tables from earlier use are gone before Thana,
        ' HospitalDepartments, PaymentType and ExistingPatient are refilled into it below.
        RegisterMicrosoftVisualStudio.ds.Tables.Clear()
        ComboBoxPatientType.Text = "New"

        ' UserModuleAccess is searched as plain text, so the button is enabled when the permission
        ' name appears anywhere in that string; IndexOf returning -1 means no match and a disabled
        ' button.
        ButtonService.Enabled = IIf(RegisterMicrosoftVisualStudio.UserModuleAccess.IndexOf("CanAddServiceFromRegistration") = -1, False, True)

        ' The add-new-service button follows the same permission as the service button.
        ButtonAddNewService.Enabled = ButtonService.Enabled

        ' Inside this block a bare .Tables refers to datasetLocal; steps that target the shared ds
        ' name it explicitly.
        With datasetLocal
        ' The first UNION branch adds one blank row so the combo can show no choice. The display
        ' name is built as "Name (Status)", and the default-referrer lookup further down builds it
        ' the same way so that the text can be matched back to a code.
        RegisterMicrosoftVisualStudio.SqlText = "Select '' as Doctor_Name, '' as DOCTOR_CODE, 0 as Doctor_Fee, '' as Doctor_Status, '' as ServiceAvailableDays Union Select Doctor_Name + ' (' + Doctor_Status + ')' as Doctor_Name,DOCTOR_CODE, Doctor_Fee, Doctor_Status, ServiceAvailableDays From DoctorSetup Where DoctorActive = 'True' and Doctor_Name<>'VOID'"
        RegisterMicrosoftVisualStudio.cmd = New OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
        RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
        ' The table is cleared rather than dropped because Fill appends rows to an existing table;
        ' without the clear, a second load would duplicate every doctor.
        If .Tables("DoctorSetupRef") IsNot Nothing Then
            .Tables("DoctorSetupRef").Clear()
        End If
        RegisterMicrosoftVisualStudio.da.Fill(datasetLocal, "DoctorSetupRef")
        If .Tables("DoctorSetupRef").Rows.Count > 0 Then
            RegisterMicrosoftVisualStudio.PopulateComboV2(ComboBoxRefferedBy, .Tables("DoctorSetupRef"), "Doctor_Name", "DOCTOR_CODE")
        End If

        ' The consultancy list also carries the fee in the display text, so a doctor with fee 500
        ' appears as "Name (Status) # Charge: 500". A missing room number becomes '' and a missing
        ' daily limit becomes 0.
        RegisterMicrosoftVisualStudio.SqlText = "Select '' as Doctor_Name, '' as DOCTOR_CODE, 0 as Doctor_Fee, '' as Doctor_Status, '' as ServiceAvailableDays, '' as DOCTOR_ADDRESS_2, '' as DoctorRoomNo, '' as Doctor_Department, 0 as AppointmentMaxLimitPerDay Union Select Doctor_Name + ' (' + Doctor_Status + ')' + ' # Charge: ' + cast(Doctor_Fee as varchar(10)) as Doctor_Name,DOCTOR_CODE, Doctor_Fee, Doctor_Status, ServiceAvailableDays, DOCTOR_ADDRESS_2,coalesce(DoctorRoomNo,'') as DoctorRoomNo,Doctor_Department, coalesce(AppointmentMaxLimitPerDay,0) as AppointmentMaxLimitPerDay From DoctorSetup Where DoctorActive = 'True' and Doctor_Name<>'VOID'"
        RegisterMicrosoftVisualStudio.cmd = New OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
        RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
        If .Tables("DoctorSetupConsultancy") IsNot Nothing Then
            .Tables("DoctorSetupConsultancy").Clear()
        End If
        RegisterMicrosoftVisualStudio.da.Fill(datasetLocal, "DoctorSetupConsultancy")
        If .Tables("DoctorSetupConsultancy").Rows.Count > 0 Then
            RegisterMicrosoftVisualStudio.PopulateComboV2(ComboBoxConsultency, .Tables("DoctorSetupConsultancy"), "Doctor_Name", "DOCTOR_CODE")
        End If
        ' End stops the whole program, not just this form, and skips all loading below.
        If AppointmentStop() Then End

        LoadServices()
        ' Packages are loaded only when their combo is visible on this form.
        If ComboBoxPackages.Visible Then LoadPackages()


        LoadMarketing()

        ' Care-of names follow the same pattern: a blank first row, active entries only, and
        ' 'VOID' excluded.
        RegisterMicrosoftVisualStudio.SqlText = "select '' as CAREOf_NAME, '' as CAREOF_CODE, '' as CAREOF_STATUS union select CAREOf_NAME,CAREOF_CODE,CAREOF_STATUS from CareofSetup Where CareofActive='True' and CAREOf_NAME<>'VOID'"
        RegisterMicrosoftVisualStudio.cmd = New OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
        RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
        If .Tables("CAREOF") IsNot Nothing Then
            .Tables("CAREOF").Clear()
        End If
        RegisterMicrosoftVisualStudio.da.Fill(datasetLocal, "CAREOF")
        If .Tables("CAREOF").Rows.Count > 0 Then
            RegisterMicrosoftVisualStudio.PopulateComboV2(ComboBoxCareOf, .Tables("CAREOF"), "CAREOF_NAME", "CAREOF_CODE")
        End If

        ' Only the first settings row is read. Nullable columns are coalesced to defaults: barcode
        ' height 50, report time '19:00:00', and 0 for the on/off and count fields. Columns
        ' without coalesce can still arrive as DBNull.
        RegisterMicrosoftVisualStudio.SqlText = "SELECT Top 1 [PMSMoneyReceiptDouble],[PMSUserSaleDisplay],[FullAmountMoneyReceipt],coalesce([LISBarcode8Bit],'') as [LISBarcode8Bit],coalesce([BarCodeHeight],50) as [BarCodeHeight], coalesce([PatientAppointmentReportOn],0) as PatientAppointmentReportOn, coalesce([PatientAppointmentReportOnTime],'19:00:00') as PatientAppointmentReportOnTime, coalesce([PatientPrintQuantity],0) as [PatientPrintQuantity],PrintInCompanyPad,AutoIncludeSupportingItemPMSRegistration,ReportDeliveryRoom, PatientPhoneMandatory, PatientReferByMandatory, PatientCareofMandatory, MoneyReceiptMessage, RFDiscountBoth, ReportDeliveryTimeMessage, RFDiscountLimitPercent,coalesce([PatientBasicInfoEditFromRegistration],0) as [PatientBasicInfoEditFromRegistration], coalesce(MaxSamePhoneNo,0) as MaxSamePhoneNo, coalesce(IsConsultancyTypeMandatory,0) as IsConsultancyTypeMandatory  FROM [DefaultSettingPMS]"
        RegisterMicrosoftVisualStudio.cmd = New OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
        RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
        If .Tables("DefaultPMS") IsNot Nothing Then
            .Tables("DefaultPMS").Clear()
        End If
        RegisterMicrosoftVisualStudio.da.Fill(datasetLocal, "DefaultPMS")

        ' Every line from here reads Rows(0), so DefaultSettingPMS must hold at least one row or
        ' the form fails to load.
        IsConsultancyTypeMandatory = .Tables("DefaultPMS").Rows(0).Item("IsConsultancyTypeMandatory")
        MaxSamePhoneNo = .Tables("DefaultPMS").Rows(0).Item("MaxSamePhoneNo")
        LabelUserSale.Visible = .Tables("DefaultPMS").Rows(0).Item("PMSUserSaleDisplay")
        CheckBoxDoubleReceipt.Checked = .Tables("DefaultPMS").Rows(0).Item("PMSMoneyReceiptDouble")
        FullAmountMoneyReceipt = .Tables("DefaultPMS").Rows(0).Item("FullAmountMoneyReceipt")
        LISBarcode8Bit = .Tables("DefaultPMS").Rows(0).Item("LISBarcode8Bit")
        CheckBoxReportDelivery.Checked = .Tables("DefaultPMS").Rows(0).Item("PatientAppointmentReportOn")
        ' The print quantity is shown as the copies combo text; with no stored value it shows 0.
        ComboBoxCopies.Text = .Tables("DefaultPMS").Rows(0).Item("PatientPrintQuantity")
        CheckBoxPad.Checked = .Tables("DefaultPMS").Rows(0).Item("PrintInCompanyPad")
        CheckBoxAutoIncludeSupportingItem.Checked = .Tables("DefaultPMS").Rows(0).Item("AutoIncludeSupportingItemPMSRegistration")
        ReportDeliveryRoom = .Tables("DefaultPMS").Rows(0).Item("ReportDeliveryRoom")
        PatientPhoneMandatory = .Tables("DefaultPMS").Rows(0).Item("PatientPhoneMandatory")
        PatientReferByMandatory = .Tables("DefaultPMS").Rows(0).Item("PatientReferByMandatory")
        PatientCareofMandatory = .Tables("DefaultPMS").Rows(0).Item("PatientCareofMandatory")
        ' These three settings are not coalesced in SQL, so DBNull is caught here. RFDiscountBoth
        ' falls back to False, the discount limit to "100", and basic-info editing to disabled.
        ' IIf evaluates both branches, which is harmless here because both are plain reads.
        CheckBoxRFDiscountBoth.Checked = IIf(IsDBNull(.Tables("DefaultPMS").Rows(0).Item("RFDiscountBoth")), False, .Tables("DefaultPMS").Rows(0).Item("RFDiscountBoth"))
        TextBoxRFDiscountLimitPercent.Text = IIf(IsDBNull(.Tables("DefaultPMS").Rows(0).Item("RFDiscountLimitPercent")), "100", .Tables("DefaultPMS").Rows(0).Item("RFDiscountLimitPercent"))
        ButtonPatientBasicInfo.Enabled = IIf(IsDBNull(.Tables("DefaultPMS").Rows(0).Item("PatientBasicInfoEditFromRegistration")), False, .Tables("DefaultPMS").Rows(0).Item("PatientBasicInfoEditFromRegistration"))

        Me.WindowState = FormWindowState.Maximized


        ' Both combos start blank; only referred-by then gets a default.
        ComboBoxRefferedBy.Text = ""
        ComboBoxCareOf.Text = ""

        ' Picks one active doctor flagged defaultReferredBy=1, formatted exactly like the
        ' DoctorSetupRef display names so that the Select below can find it.
        ComboBoxRefferedBy.Text = RegisterMicrosoftVisualStudio.GetSingleData("doctorsetup", "Doctor_Name", "select top 1 Doctor_Name + ' (' + Doctor_Status + ')' as Doctor_Name,DOCTOR_CODE from doctorsetup where DoctorActive = 'True' and defaultReferredBy=1")
        ' Single quotes are doubled for the DataTable filter, so a name such as O'Neil becomes
        ' 'O''Neil' instead of breaking the expression.
        Dim dr() As DataRow = .Tables("DoctorSetupRef").Select("Doctor_Name = '" & ComboBoxRefferedBy.Text.Replace("'", "''") & "'")
        ' When no default doctor is found or matched, ReferredBy, DefaultReferedByCode and the
        ' doctor code box keep whatever values they already had.
        If dr.Length > 0 Then
            ReferredBy = dr(0)("DOCTOR_CODE")
            DefaultReferedByCode = dr(0)("DOCTOR_CODE")
            TextBoxDoctorCode.Text = dr(0)("DOCTOR_CODE")
        End If

        ' Each service-to-preparation link gets its description through a correlated subquery. The
        ' table is kept in datasetLocal for later lookups and is not bound to any control here.
        RegisterMicrosoftVisualStudio.SqlText = "select ServiceCode, PreparationCode,(Select PreparationDescription from Preparation where Preparation.code=ServicePreparation.PreparationCode) as PreparationDescription  from servicePreparation"
        RegisterMicrosoftVisualStudio.cmd = New OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
        RegisterMicrosoftVisualStudio.cmd.CommandText = RegisterMicrosoftVisualStudio.SqlText
        RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
        If .Tables("ServicePreparationDescription") IsNot Nothing Then
            .Tables("ServicePreparationDescription").Clear()
        End If
        RegisterMicrosoftVisualStudio.da.Fill(datasetLocal, "ServicePreparationDescription")

        ' Only active holidays dated today or later are loaded.
        RegisterMicrosoftVisualStudio.SqlText = "select HolydayDate, HolydayReason from CompanyHolyday where HolydayDate>='" & Now.Date & "' and HolydayActive=1"
        RegisterMicrosoftVisualStudio.cmd = New OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
        RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
        If .Tables("CompanyHolyday") IsNot Nothing Then
            .Tables("CompanyHolyday").Clear()
        End If
        RegisterMicrosoftVisualStudio.da.Fill(datasetLocal, "CompanyHolyday")


        ' Each police-station entry reads "Thana, District", with a blank first row. It is stored
        ' in the shared ds, not datasetLocal.
        RegisterMicrosoftVisualStudio.SqlText = "select '' as Thana Union select Thana + ', ' + District as Thana from BangladeshLocationsThana"
        RegisterMicrosoftVisualStudio.cmd = New OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
        RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
        If RegisterMicrosoftVisualStudio.ds.Tables("Thana") IsNot Nothing Then
            RegisterMicrosoftVisualStudio.ds.Tables("Thana").Clear()
        End If
        RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "Thana")
        RegisterMicrosoftVisualStudio.PopulateCombo(ComboBoxPoliceStation, RegisterMicrosoftVisualStudio.ds, "Thana", "Thana")

        ' Districts are listed once each, with a blank first row, for the separate district combo.
        RegisterMicrosoftVisualStudio.SqlText = "select '' as District union select Distinct District from BangladeshLocationsThana"
        RegisterMicrosoftVisualStudio.cmd = New OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
        RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
        If .Tables("District") IsNot Nothing Then
            .Tables("District").Clear()
        End If
        RegisterMicrosoftVisualStudio.da.Fill(datasetLocal, "District")
        RegisterMicrosoftVisualStudio.PopulateCombo(ComboBoxDistrict, datasetLocal, "District", "District")

        ' Health-card discount rules apply to diagnostic services; a null ServiceFor counts as
        ' diagnostic too, and a missing DiscountAmount becomes 0.
        RegisterMicrosoftVisualStudio.SqlText = "SELECT [HealthCardType],[ServiceType],[DiscountPercent],coalesce([DiscountAmount],0) as DiscountAmount FROM [PatientHealthCardFacility] where ServiceFor is null or ServiceFor = 'Diagnostic'"
        RegisterMicrosoftVisualStudio.cmd = New OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
        RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
        If .Tables("CardFacility") IsNot Nothing Then
            .Tables("CardFacility").Clear()
        End If
        RegisterMicrosoftVisualStudio.da.Fill(datasetLocal, "CardFacility")

        'For User Sales User
        ShowUserWisePayment()
        SetCurrentDate()
        ' The charge-increase type always starts on its first entry.
        ComboBoxChargeIncreaseType.SelectedIndex = 0


        ' Only a blank entry with no patient ID gets the defaults: a birth date 30 years before
        ' now and sex "M".
        If TextBoxPatientId.Text = "" Then
            DateTimePickerBirthDate.Value = Now.AddYears(-30)
            ComboBoxSex.Text = "M"
        End If

        LoadServiceType()


        Me.TextBoxPatientName.Focus()

        ' Selects the district flagged SetDefault=1 as the starting value.
        ComboBoxDistrict.Text = RegisterMicrosoftVisualStudio.GetSingleData("BangladeshLocationsThana", "District", "select top 1 District from BangladeshLocationsThana Where SetDefault=1")


        'Show Department
        RegisterMicrosoftVisualStudio.SqlText = "select Name, coalesce((select top 1 Name from Department Where IsDefault=1),'') as DefaultDepartment from Department"
        ' Every department row carries the default department through a scalar subquery, so
        ' reading row 0 is enough. It is '' when no department has IsDefault=1.
        RegisterMicrosoftVisualStudio.cmd = New OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
        RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
        If RegisterMicrosoftVisualStudio.ds.Tables("HospitalDepartments") IsNot Nothing Then
            RegisterMicrosoftVisualStudio.ds.Tables("HospitalDepartments").Clear()
        End If
        RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "HospitalDepartments")
        RegisterMicrosoftVisualStudio.PopulateCombo(ComboBoxDepartment, RegisterMicrosoftVisualStudio.ds, "HospitalDepartments", "Name")
        ' The guard keeps an empty Department table from failing on Rows(0).
        If RegisterMicrosoftVisualStudio.ds.Tables("HospitalDepartments").Rows.Count > 0 Then
            ComboBoxDepartment.Text = RegisterMicrosoftVisualStudio.ds.Tables("HospitalDepartments").Rows(0)("DefaultDepartment").ToString
        End If

        'Show Payment
        RegisterMicrosoftVisualStudio.SqlText = "select PaymentType from PatientPaymentOption Where IsActive=1"
        ' Only active payment options are listed. "Cash" is then preselected and the transaction
        ' fields are cleared.
        RegisterMicrosoftVisualStudio.cmd = New OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
        RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
        If RegisterMicrosoftVisualStudio.ds.Tables("PaymentType") IsNot Nothing Then
            RegisterMicrosoftVisualStudio.ds.Tables("PaymentType").Clear()
        End If
        RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "PaymentType")
        RegisterMicrosoftVisualStudio.PopulateCombo(ComboBoxPaymentType, RegisterMicrosoftVisualStudio.ds, "PaymentType", "PaymentType")
        ComboBoxPaymentType.Text = "Cash"
        TextBoxTransactionID.Text = ""
        TextBoxPaymentDetails.Text = ""

        'For Auto Complete Patient Name
        RegisterMicrosoftVisualStudio.SqlText = "Select Distinct top 100 PatientName from Patient Where cast(EntryOn as date)=cast(getdate() as date)"
        ' Autocomplete offers up to 100 distinct names of patients entered today.
        RegisterMicrosoftVisualStudio.cmd = New OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
        RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
        If RegisterMicrosoftVisualStudio.ds.Tables("ExistingPatient") IsNot Nothing Then
            RegisterMicrosoftVisualStudio.ds.Tables("ExistingPatient").Clear()
        End If
        RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "ExistingPatient")
        ' Each name is appended to AutoCompletePatient, and the filled collection is then assigned
        ' to the name box.
        For i As Integer = 0 To RegisterMicrosoftVisualStudio.ds.Tables("ExistingPatient").Rows.Count() - 1
            AutoCompletePatient.Add(RegisterMicrosoftVisualStudio.ds.Tables("ExistingPatient").Rows(i).Item("PatientName"))
        Next i
        TextBoxPatientName.AutoCompleteCustomSource = AutoCompletePatient
        End With

    End Sub


    ''' <summary>
    ''' Sums today's evening payments entered by the current user and reads that user's diagnostic
    ''' discount limit. OleDb parameters are positional, so the first ? in the subquery takes the
    ''' first parameter added and EntryBy takes the second; their names play no part. The aggregate
    ''' always returns exactly one row, so Rows(0) is safe even when there are no payments: for
    ''' example, receipts of 200, 300 and 500 give "Amount 1000" and "No: 3", and no receipts give 0
    ''' and 0.
    ''' </summary>
    Private Sub ShowUserWisePayment()
        RegisterMicrosoftVisualStudio.SqlText = "select coalesce(sum(PaymentAmount),0) as PaymentAmount, count(PaymentAmount) as NoofReceipt, coalesce((select top 1 OverallDiscountLimitP from PatientUserDiscountLimit Where UserName=? and ServiceFor='Diagnostic'),0) as OverallDiscountLimitP from RegistrationPaymentsEvening Where Convert(date,Paymenton)='" & Now.Date & "' and EntryBy=?"
        RegisterMicrosoftVisualStudio.cmd = New OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
        RegisterMicrosoftVisualStudio.cmd.Parameters.AddWithValue("@UserName", RegisterMicrosoftVisualStudio.UserName)
        RegisterMicrosoftVisualStudio.cmd.Parameters.AddWithValue("@EntryBy", RegisterMicrosoftVisualStudio.UserName)
        RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
        If datasetLocal.Tables("UserWisePayment") IsNot Nothing Then datasetLocal.Tables("UserWisePayment").Clear()
        RegisterMicrosoftVisualStudio.da.Fill(datasetLocal, "UserWisePayment")

        ' The amount is shown only when the PMSUserSaleDisplay setting made the label visible; the
        ' receipt count is always shown.
        If LabelUserSale.Visible Then LabelUserSale.Text = "Amount " & datasetLocal.Tables("UserWisePayment").Rows(0).Item("PaymentAmount")
        LabelUserReceipt.Text = "No: " & datasetLocal.Tables("UserWisePayment").Rows(0).Item("NoofReceipt")
        ' Val turns the limit percent into a number; a user with no limit row gets 0.
        TextBoxMaxDiscountLimit.Text = Val(datasetLocal.Tables("UserWisePayment").Rows(0).Item("OverallDiscountLimitP"))

        ' Counts today's evening registrations by this user whose charge minus discount is zero or
        ' less. For example, a 500 charge with a 500 discount counts as a fully free patient.
        ' Quotes in the user name are doubled to keep the SQL literal intact.
        LabelUserNoFreePatient.Text = RegisterMicrosoftVisualStudio.GetSingleData("RegistrationEvening", "NoOfFullFreePatient", "select count(TrackNumber) as NoOfFullFreePatient from RegistrationEvening Where Convert(date,EntryOn)='" & Now.Date & "' and EntryBy='" & RegisterMicrosoftVisualStudio.UserName.Replace("'", "''") & "' and TotalRegistrationCharge-DiscountAmount<=0")
    End Sub
End Class
