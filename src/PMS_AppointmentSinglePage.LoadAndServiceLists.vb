' Fills the appointment form's lookup lists and setting defaults when the form loads. Each list is
' queried through the shared command, adapter and connection into a named table of datasetLocal or
' ds, then bound to a combo box. Registered_Load drives the whole sequence and calls the helper
' loaders. The order matters because later steps read tables filled earlier, such as the
' referred-by lookup in DoctorSetupRef and the report time in DefaultPMS used by SetCurrentDate.
' Most lookup queries union a row of blank values so that each combo starts with an empty choice.
Imports System.Data.OleDb
Imports i00SpellCheck
Imports i00DataTypeAccess
Imports System.Drawing.Printing
Imports System.Math
Imports System.Text.RegularExpressions
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Partial Public Class PMS_AppointmentSinglePage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every table in ds is dropped here, so repeated loads start empty; datasetLocal tables are
    ''' instead cleared one by one before each fill, so any datasetLocal table not refilled below
    ''' keeps its rows.
    ''' </summary>
    Private Sub Registered_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ds.Tables.Clear()
        ComboBoxPatientType.Text = "New"
        ' IndexOf is a substring search, so the buttons are enabled whenever the access text
        ' contains the right name anywhere; the add-new button always mirrors the service button.
        ButtonService.Enabled = IIf(UserModuleAccess.IndexOf("CanAddServiceFromRegistration") = -1, False, True)
        ButtonAddNewService.Enabled = ButtonService.Enabled

        ' The Union adds a row of blanks and a zero fee so the combo offers an empty choice, and
        ' it also drops duplicate rows; each doctor is shown as "Name (Status)" while DOCTOR_CODE
        ' stays the value.
        SqlText = "Select '' as Doctor_Name, '' as DOCTOR_CODE, 0 as Doctor_Fee, '' as Doctor_Status, '' as ServiceAvailableDays Union " &
                    "Select Doctor_Name + ' (' + Doctor_Status + ')' as Doctor_Name,DOCTOR_CODE, Doctor_Fee, Doctor_Status, ServiceAvailableDays " &
                    "From DoctorSetup Where DoctorActive = 'True' and Doctor_Name<>'VOID'"

        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' Clearing first stops Fill from appending a second copy of the rows on a later load; on
        ' the first load the table is absent and Fill creates it.
        If datasetLocal.Tables("DoctorSetupRef") IsNot Nothing Then datasetLocal.Tables("DoctorSetupRef").Clear()
        da.Fill(Me.datasetLocal, "DoctorSetupRef")

        If datasetLocal.Tables("DoctorSetupRef").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxRefferedBy, datasetLocal.Tables("DoctorSetupRef"), "Doctor_Name", "DOCTOR_CODE")
        End If

        ' Unlike the referred-by list, the display text here also carries the fee, e.g. a fee of
        ' 500 appends " # Charge: 500", and a missing room becomes an empty string.
        SqlText = "Select '' as Doctor_Name, '' as DOCTOR_CODE, 0 as Doctor_Fee, '' as Doctor_Status, '' as ServiceAvailableDays, '' as DOCTOR_ADDRESS_2, '' as DoctorRoomNo, '' as Doctor_Department Union " &
                    "Select Doctor_Name + ' (' + Doctor_Status + ')' + ' # Charge: ' + cast(Doctor_Fee as varchar(10)) as Doctor_Name,DOCTOR_CODE, Doctor_Fee, Doctor_Status, ServiceAvailableDays, DOCTOR_ADDRESS_2,coalesce(DoctorRoomNo,'') as DoctorRoomNo,Doctor_Department " &
                    "From DoctorSetup Where DoctorActive = 'True' and Doctor_Name<>'VOID'"

        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If datasetLocal.Tables("DoctorSetupConsultancy") IsNot Nothing Then datasetLocal.Tables("DoctorSetupConsultancy").Clear()
        da.Fill(datasetLocal, "DoctorSetupConsultancy")

        If datasetLocal.Tables("DoctorSetupConsultancy").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxConsultency, datasetLocal.Tables("DoctorSetupConsultancy"), "Doctor_Name", "DOCTOR_CODE")
        End If

        ' When AppointmentStop returns True, the End statement ends the whole application at once,
        ' before services or settings are loaded.
        If AppointmentStop() = True Then End

        LoadServices()
        ' NETPACKAGELIST is filled only when the package combo is visible, so it may not exist
        ' otherwise.
        If ComboBoxPackages.Visible = True Then LoadPackages()
        LoadMarketing()

        SqlText = "select '' as CAREOf_NAME, '' as CAREOF_CODE, '' as CAREOF_STATUS union select CAREOf_NAME,CAREOF_CODE,CAREOF_STATUS from CareofSetup Where CareofActive='True' and CAREOf_NAME<>'VOID'"

        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If datasetLocal.Tables("CAREOF") IsNot Nothing Then datasetLocal.Tables("CAREOF").Clear()
        da.Fill(Me.datasetLocal, "CAREOF")

        If datasetLocal.Tables("CAREOF").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxCareOf, datasetLocal.Tables("CAREOF"), "CAREOF_NAME", "CAREOF_CODE")
        End If

        ' The coalesce calls supply defaults when a setting is null: barcode height 50, report
        ' time 19:00:00, and zero for the counts and flags.
        SqlText = "SELECT Top 1 [PMSMoneyReceiptDouble],[PMSUserSaleDisplay],[FullAmountMoneyReceipt],coalesce([LISBarcode8Bit],'') as [LISBarcode8Bit],coalesce([BarCodeHeight],50) as [BarCodeHeight], coalesce([PatientAppointmentReportOn],0) as PatientAppointmentReportOn, coalesce([PatientAppointmentReportOnTime],'19:00:00') as PatientAppointmentReportOnTime, coalesce([PatientPrintQuantity],0) as [PatientPrintQuantity],PrintInCompanyPad,AutoIncludeSupportingItemPMSRegistration,ReportDeliveryRoom, PatientPhoneMandatory, PatientReferByMandatory, PatientCareofMandatory, MoneyReceiptMessage, RFDiscountBoth, ReportDeliveryTimeMessage, RFDiscountLimitPercent,coalesce([PatientBasicInfoEditFromRegistration],0) as [PatientBasicInfoEditFromRegistration], coalesce(MaxSamePhoneNo,0) as MaxSamePhoneNo, coalesce(IsConsultancyTypeMandatory,0) as IsConsultancyTypeMandatory  FROM [DefaultSettingPMS]"

        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If datasetLocal.Tables("DefaultPMS") IsNot Nothing Then datasetLocal.Tables("DefaultPMS").Clear()
        da.Fill(datasetLocal, "DefaultPMS")

        ' Rows(0) needs DefaultPMS to hold at least one settings row; the values read from it are
        ' copied into the form's fields and check boxes.
        IsConsultancyTypeMandatory = datasetLocal.Tables("DefaultPMS").Rows(0)("IsConsultancyTypeMandatory")
        MaxSamePhoneNo = datasetLocal.Tables("DefaultPMS").Rows(0)("MaxSamePhoneNo")

        LabelUserSale.Visible = datasetLocal.Tables("DefaultPMS").Rows(0)("PMSUserSaleDisplay")
        CheckBoxDoubleReceipt.Checked = datasetLocal.Tables("DefaultPMS").Rows(0)("PMSMoneyReceiptDouble")
        FullAmountMoneyReceipt = datasetLocal.Tables("DefaultPMS").Rows(0)("FullAmountMoneyReceipt")
        LISBarcode8Bit = datasetLocal.Tables("DefaultPMS").Rows(0)("LISBarcode8Bit")
        CheckBoxReportDelivery.Checked = datasetLocal.Tables("DefaultPMS").Rows(0)("PatientAppointmentReportOn")
        ComboBoxCopies.Text = datasetLocal.Tables("DefaultPMS").Rows(0)("PatientPrintQuantity")
        CheckBoxPad.Checked = datasetLocal.Tables("DefaultPMS").Rows(0)("PrintInCompanyPad")
        CheckBoxAutoIncludeSupportingItem.Checked = datasetLocal.Tables("DefaultPMS").Rows(0)("AutoIncludeSupportingItemPMSRegistration")
        ReportDeliveryRoom = datasetLocal.Tables("DefaultPMS").Rows(0)("ReportDeliveryRoom")
        PatientPhoneMandatory = datasetLocal.Tables("DefaultPMS").Rows(0)("PatientPhoneMandatory")
        PatientReferByMandatory = datasetLocal.Tables("DefaultPMS").Rows(0)("PatientReferByMandatory")
        PatientCareofMandatory = datasetLocal.Tables("DefaultPMS").Rows(0)("PatientCareofMandatory")

        ' A null setting falls back to False for the combined discount and to "100" for the
        ' discount limit percent.
        CheckBoxRFDiscountBoth.Checked = IIf(IsDBNull(datasetLocal.Tables("DefaultPMS").Rows(0)("RFDiscountBoth")) = True, False, datasetLocal.Tables("DefaultPMS").Rows(0)("RFDiscountBoth"))
        TextBoxRFDiscountLimitPercent.Text = IIf(IsDBNull(datasetLocal.Tables("DefaultPMS").Rows(0)("RFDiscountLimitPercent")) = True, "100", datasetLocal.Tables("DefaultPMS").Rows(0)("RFDiscountLimitPercent"))

        ' When the setting is null, editing basic patient info from this form stays disabled.
        ButtonPatientBasicInfo.Enabled = IIf(IsDBNull(datasetLocal.Tables("DefaultPMS").Rows(0)("PatientBasicInfoEditFromRegistration")) = True, False, datasetLocal.Tables("DefaultPMS").Rows(0)("PatientBasicInfoEditFromRegistration"))

        WindowState = FormWindowState.Maximized

        ComboBoxRefferedBy.Text = ""
        ComboBoxCareOf.Text = ""
        ' The default doctor's name is built in the same "Name (Status)" form as DoctorSetupRef,
        ' so the lookup below can match it.
        ComboBoxRefferedBy.Text = GetSingleData("doctorsetup", "Doctor_Name", "select top 1 Doctor_Name + ' (' + Doctor_Status + ')' as Doctor_Name,DOCTOR_CODE from doctorsetup where DoctorActive = 'True' and defaultReferredBy=1")
        'set referred  by default doctor

        Dim TempRows As DataRow()
        ' Single quotes are doubled so that a name containing one does not break the
        ' DataTable.Select filter expression.
        TempRows = datasetLocal.Tables("DoctorSetupRef").Select("Doctor_Name = " + "'" + ComboBoxRefferedBy.Text.Replace("'", "''") + "'")

        ' When no default doctor matches, ReferredBy, DefaultReferedByCode and the doctor code box
        ' keep whatever they held before.
        If TempRows.Length > 0 Then
            ReferredBy = TempRows(0)("DOCTOR_CODE")
            DefaultReferedByCode = TempRows(0)("DOCTOR_CODE")
            TextBoxDoctorCode.Text = TempRows(0)("DOCTOR_CODE")
        End If

        ' Each service code is paired with its preparation code and a description taken from
        ' Preparation by a correlated subquery.
        SqlText = "select ServiceCode, PreparationCode,(Select PreparationDescription from Preparation where Preparation.code=ServicePreparation.PreparationCode) as PreparationDescription  from servicePreparation"

        cmd = New OleDbCommand(SqlText, Conn)
        cmd.CommandText = SqlText
        da.SelectCommand = cmd
        If datasetLocal.Tables("ServicePreparationDescription") IsNot Nothing Then datasetLocal.Tables("ServicePreparationDescription").Clear()
        da.Fill(datasetLocal, "ServicePreparationDescription")

        ' Only active holidays from today onward are kept.
        SqlText = "select HolydayDate, HolydayReason from CompanyHolyday where HolydayDate>='" & Now.Date & "' and HolydayActive=1"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If datasetLocal.Tables("CompanyHolyday") IsNot Nothing Then datasetLocal.Tables("CompanyHolyday").Clear()
        da.Fill(datasetLocal, "CompanyHolyday")

        ' The police station list goes into ds rather than datasetLocal, with each entry shown as
        ' "Thana, District".
        SqlText = "select '' as Thana Union select Thana + ', ' + District as Thana from BangladeshLocationsThana"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("Thana") IsNot Nothing Then ds.Tables("Thana").Clear()
        da.Fill(ds, "Thana")
        PopulateCombo(ComboBoxPoliceStation, ds, "Thana", "Thana")

        SqlText = "select '' as District union select Distinct District from BangladeshLocationsThana"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If datasetLocal.Tables("District") IsNot Nothing Then datasetLocal.Tables("District").Clear()
        da.Fill(datasetLocal, "District")
        PopulateCombo(ComboBoxDistrict, datasetLocal, "District", "District")

        ' Card discounts apply to rows marked Diagnostic or with no ServiceFor; a missing discount
        ' amount counts as 0.
        SqlText = "SELECT [HealthCardType],[ServiceType],[DiscountPercent],coalesce([DiscountAmount],0) as DiscountAmount FROM [PatientHealthCardFacility] where ServiceFor is null or ServiceFor = 'Diagnostic'"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If datasetLocal.Tables("CardFacility") IsNot Nothing Then datasetLocal.Tables("CardFacility").Clear()
        da.Fill(datasetLocal, "CardFacility")

        ' This must run after the settings step, because it reads LabelUserSale.Visible, which
        ' that step sets.
        ShowUserWisePayment()

        ' SetCurrentDate reads the report time from DefaultPMS, so it must run after that table is
        ' filled.
        SetCurrentDate()

        'Default Discription 
        ComboBoxChargeIncreaseType.SelectedIndex = 0

        ' An empty patient id means a new patient, who gets a birth date 30 years back and sex M
        ' as defaults.
        If TextBoxPatientId.Text = "" Then
            DateTimePickerBirthDate.Value = Now.AddYears(-30)
            ComboBoxSex.Text = "M"
        End If

        LoadServiceType()

        TextBoxPatientName.Focus()

        ' The district preset is the location row flagged SetDefault.
        ComboBoxDistrict.Text = GetSingleData("BangladeshLocationsThana", "District", "select top 1 District from BangladeshLocationsThana Where SetDefault=1")

        ' Every row repeats the default department name, so reading it from the first row is
        ' enough; it is empty when no department is flagged.
        SqlText = "select Name, coalesce((select top 1 Name from Department Where IsDefault=1),'') as DefaultDepartment from Department"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("HospitalDepartments") IsNot Nothing Then ds.Tables("HospitalDepartments").Clear()
        da.Fill(ds, "HospitalDepartments")
        PopulateCombo(ComboBoxDepartment, ds, "HospitalDepartments", "Name")

        If ds.Tables("HospitalDepartments").Rows.Count > 0 Then
            ComboBoxDepartment.Text = ds.Tables("HospitalDepartments").Rows(0)("DefaultDepartment").ToString
        End If


        SqlText = "select PaymentType from PatientPaymentOption Where IsActive=1"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("PaymentType") IsNot Nothing Then ds.Tables("PaymentType").Clear()
        da.Fill(ds, "PaymentType")
        PopulateCombo(ComboBoxPaymentType, ds, "PaymentType", "PaymentType")
        ' "Cash" is preselected as the payment type.
        ComboBoxPaymentType.Text = "Cash"

        TextBoxTransactionID.Text = ""
        TextBoxPaymentDetails.Text = ""

        ' Up to 100 distinct names entered today feed the patient-name autocomplete;
        ' AutoCompletePatient is not cleared here, so names from an earlier load stay in it.
        SqlText = "Select Distinct top 100 PatientName from Patient Where cast(EntryOn as date)=cast(getdate() as date)"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("ExistingPatient") IsNot Nothing Then ds.Tables("ExistingPatient").Clear()
        da.Fill(ds, "ExistingPatient")

        For i As Integer = 0 To ds.Tables("ExistingPatient").Rows.Count - 1 Step 1
            AutoCompletePatient.Add(ds.Tables("ExistingPatient").Rows(i)("PatientName"))
        Next
        TextBoxPatientName.AutoCompleteCustomSource = AutoCompletePatient


    End Sub

    ''' <summary>
    ''' Shows today's payment total and receipt count for the current user, plus that user's
    ''' diagnostic discount limit. OleDb placeholders are positional, so the parameters must be
    ''' added in query order: first the user name for the subquery, then EntryBy. An aggregate
    ''' without GROUP BY returns one row even when there are no payments, so Rows(0) exists, with
    ''' sum coalesced to 0 and count 0.
    ''' </summary>
    Private Sub ShowUserWisePayment()

        SqlText = "select coalesce(sum(PaymentAmount),0) as PaymentAmount, count(PaymentAmount) as NoofReceipt, coalesce((select top 1 OverallDiscountLimitP from PatientUserDiscountLimit Where UserName=? and ServiceFor='Diagnostic'),0) as OverallDiscountLimitP from RegistrationPayments Where Convert(date,Paymenton)='" & Now.Date & "' and EntryBy=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@UserName", UserName)
        cmd.Parameters.AddWithValue("@EntryBy", UserName)
        da.SelectCommand = cmd
        If datasetLocal.Tables("UserWisePayment") IsNot Nothing Then datasetLocal.Tables("UserWisePayment").Clear()
        da.Fill(datasetLocal, "UserWisePayment")

        ' The sale amount label is updated only while it is visible.
        If LabelUserSale.Visible = True Then LabelUserSale.Text = "Amount " & datasetLocal.Tables("UserWisePayment").Rows(0)("PaymentAmount")
        LabelUserReceipt.Text = "No: " & datasetLocal.Tables("UserWisePayment").Rows(0)("NoofReceipt")
        ' Val turns the limit into a number, giving 0 when the user has no limit row.
        TextBoxMaxDiscountLimit.Text = Val(datasetLocal.Tables("UserWisePayment").Rows(0)("OverallDiscountLimitP"))

        ' Fully free patients are today's registrations by this user whose charge minus discount
        ' is zero or less.
        LabelUserNoFreePatient.Text = GetSingleData("Registration", "NoOfFullFreePatient", "select count(TrackNumber) as NoOfFullFreePatient from Registration Where Convert(date,EntryOn)='" & Now.Date & "' and EntryBy='" & Replace(UserName, "'", "''") & "' and TotalRegistrationCharge-DiscountAmount<=0")
    End Sub
    'load serviceType
    Private Sub LoadServiceType()
        'service group load
        SqlText = "select '' as ServiceGroup union select Distinct ServiceGroup from ServiceSetup"
        ' The service group combo gets the distinct groups, led by a blank entry.
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If datasetLocal.Tables("ServiceGroup") IsNot Nothing Then datasetLocal.Tables("ServiceGroup").Clear()
        da.Fill(datasetLocal, "ServiceGroup")
        PopulateCombo(ComboBoxNewServiceGroup, datasetLocal, "ServiceGroup", "ServiceGroup")

    End Sub



    ''' <summary>
    ''' The service list carries each fee raised by the charge increase: a percent, or Tk added
    ''' when ComboBoxChargeIncreaseType says "Tk".
    ''' </summary>
    Private Sub LoadServices()
        ' Taka mode applies only when the combo text is exactly "Tk" after trimming; any other
        ' text, including empty, means percent.
        Dim ByTaka As Boolean = ComboBoxChargeIncreaseType.Text.Trim = "Tk"
        ' The operator is written into the SQL: "+" adds a taka amount, "*" multiplies by a
        ' factor. The title still shows the base fee, while the ServiceFee column holds the raised
        ' fee rounded to whole units.
        SqlText = "select '' as ServiceCode,'' as ServiceType, '' as ServiceTitle, 0 as ServiceFee, '' as ServiceAvailableDays, 0 as ServiceMaxLimitPerDay, '' as ServiceRoom, 1 as ReportAfterDays Union select ServiceCode,ServiceType, ServiceTitle + ' # Charge: ' + cast(ServiceFee as varchar(15)),Round(ServiceFee" & IIf(ByTaka, "+", "*") & "?,0) as ServiceFee, ServiceAvailableDays, ServiceMaxLimitPerDay, ServiceRoom, coalesce(ReportAfterDays,1) as ReportAfterDays from ServiceSetup where ServiceStatus=1"
        cmd = New OleDbCommand(SqlText, Conn)
        ' For 10 percent the factor is 1 + 10 × 0.01 = 1.1, so a fee of 500 becomes 550; in Tk
        ' mode 10 gives 510. Empty text gives Val 0, which leaves fees unchanged in both modes.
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
        ' Each package is a single string, for example code, then " # Charge: " and the fee, then
        ' " # " and the title; a blank row comes first.
        SqlText = "select '' as PackageTitle union select ServiceCode + ' # Charge: ' + cast(ServiceFee as varchar(15)) + ' # ' + ServiceTitle from ServiceSetup where ServiceStatus=1 and ServiceType='Package'"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If datasetLocal.Tables("NETPACKAGELIST") IsNot Nothing Then datasetLocal.Tables("NETPACKAGELIST").Clear()
        da.Fill(datasetLocal, "NETPACKAGELIST")
        PopulateCombo(ComboBoxPackages, datasetLocal, "NETPACKAGELIST", "PackageTitle")
    End Sub

    Private Sub LoadMarketing()
        ' Only active marketing entries are listed, after a blank choice.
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
        ' The date comes from the database server's getdate, not the local clock, so every date
        ' picker follows server time.
        Dim CurrentDate As Date = GetSingleData("AdminPage", "CurrentDate", "Select getdate() as CurrentDate from AdminPage")
        DateTimePickerAppointment.Value = CurrentDate
        DateTimePickerAppointTime.Value = CurrentDate
        DateTimePickerReportDeliveryDate.Value = CurrentDate.Date
        ' Delivery time is midnight of the server date plus the parsed setting, e.g. "19:00:00"
        ' gives 19:00 today; TimeSpan.Parse throws if the stored text is not a valid time span.
        DateTimePickerReportDeliveryTime.Value = CurrentDate.Date + TimeSpan.Parse(datasetLocal.Tables("DefaultPMS").Rows(0)("PatientAppointmentReportOnTime").ToString)
    End Sub
End Class
