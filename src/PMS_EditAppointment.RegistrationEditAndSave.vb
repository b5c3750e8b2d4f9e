Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' Edit appointment: a day registration (track) is loaded, services are added or removed, the
''' referrer, care-of, marketing, department and report time changed, a payment taken, or the
''' registration voided; the money receipt is shown before and after the edit.
''' </summary>
Partial Public Class PMS_EditAppointment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The table of a track: an evening track (E and nine characters) lives in the evening tables.
    ''' </summary>
    Private Function T(ByVal Table As String) As String
        ' Maps a table to the one the current track lives in: for "E12345678" (nine characters
        ' starting with E), "Registration" becomes "RegistrationEvening". An eight-character
        ' track, or any other form, keeps the plain name. The track is read from
        ' TextBoxTrackNumber, so that box must hold the right track before any query built with T
        ' runs.
        Dim Track As String = TextBoxTrackNumber.Text.Trim
        Return Table & IIf(Track.Length = 9 And Track.StartsWith("E"), "Evening", "")
    End Function

    Private Sub PMS_EditAppointment_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Fills the lists first. Setting the two indexes below then fires their
        ' SelectedIndexChanged handlers, which load the service list for the first job type and
        ' narrow the referrers to the status at index 1.
        getInitialValues()
        ComboBoxJobType.SelectedIndex = 0
        ComboBoxDoctorStatus.SelectedIndex = 1
        ' coalesce gives "" when the setting is NULL.
        ReportDeliveryRoom = GetSingleData("DefaultSettingPMS", "ReportDeliveryRoom", "select top 1 coalesce(ReportDeliveryRoom,'') as ReportDeliveryRoom from DefaultSettingPMS")
        DateTimePickerPaymentDate.Value = Now
        DateTimePickerPaymentTime.Value = Now
        ComboBoxPaymentType.Text = "Cash"
    End Sub

    Private Sub PMS_EditAppointment_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' formStatus becomes 1 only once the form is shown, so DataGridView1_CellValueChanged
        ' ignores the discount cells written while the form loads.
        formStatus = 1
        TextBoxLastTrackNumber.Focus()
    End Sub

    Private Sub TextBoxLastTrackNumber_TextChanged(sender As Object, e As EventArgs) Handles TextBoxLastTrackNumber.TextChanged
        ' Fewer than 8 trimmed characters count as incomplete, so nothing happens while typing.
        ' From 8 on, each change redraws the barcode and copies the number to TextBoxTrackNumber,
        ' whose handler loads the registration.
        If Len(TextBoxLastTrackNumber.Text.Trim) < 8 Then Exit Sub
        DrawBarCode(TextBoxLastTrackNumber.Text.Trim, PictureBoxLastEntryTrackNumberBarcode, 1, 18)
        TextBoxTrackNumber.Text = TextBoxLastTrackNumber.Text.Trim
    End Sub

    Private Sub TextBoxTrackNumber_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTrackNumber.TextChanged
        ' The grids are cleared before the length check, so shortening the number below 8 empties
        ' them.
        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()
        If Len(TextBoxTrackNumber.Text.Trim) < 8 Then Exit Sub
        DrawBarCode(TextBoxTrackNumber.Text.Trim, PictureBoxTrackNumberBarcode, 1, 18)
        LoadRegistration(TextBoxTrackNumber.Text.Trim)
    End Sub

    ''' <summary>
    ''' Fills the form from the registration: its patient, items, service-type bill, payments,
    ''' referrer, care-of and the rest.
    ''' </summary>
    Private Sub LoadRegistration(ByVal Track As String)
        ' Reads what each service type had already been paid before anything else.
        ' SetServiceTypePaymentAmount adds the newly received amount on top of these sums. NULL
        ' payments count as 0, and a NULL type becomes the key "".
        cmd = New OleDbCommand("select ServiceType, sum(coalesce(Payment,0)) as Paid from RegistrationPaymentOnServiceType where TrackNumber=? group by ServiceType", Conn)
        cmd.Parameters.AddWithValue("@TrackNumber", Track)
        da.SelectCommand = cmd
        ' The table is removed rather than cleared, so Fill builds its columns afresh from this
        ' query.
        If ds.Tables("EditPaidOnServiceType") IsNot Nothing Then ds.Tables.Remove("EditPaidOnServiceType")
        da.Fill(ds, "EditPaidOnServiceType")
        PaidOnServiceType.Clear()
        For Each Row As DataRow In ds.Tables("EditPaidOnServiceType").Rows
            PaidOnServiceType(Row("ServiceType") & "") = Val(Row("Paid") & "")
        Next
        ' Paid is the sum of all the track's payments in its day or evening payments table, or 0
        ' when there are none. The referrer is built as "Name (Status)", exactly as the combo
        ' lists it, so setting the combo's text matches an item.
        SqlText = "select r.*, coalesce((select sum(PaymentAmount) from " & T("RegistrationPayments") & " where TrackNumber=r.TrackNumber),0) as Paid, (select Doctor_Name + ' (' + Doctor_Status + ')' from DoctorSetup where DOCTOR_CODE=r.ReferredBy) as ReferredByName, (select CAREOf_NAME from CareofSetup where CAREOF_CODE=r.CareOf) as CareOfName, (select MARKETING_NAME from MarketingSetup where MARKETING_CODE=r.MarketingBy) as MarketingName from " & T("Registration") & " r where TrackNumber=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@TrackNumber", Track)
        da.SelectCommand = cmd
        If ds.Tables("EditRegistration") IsNot Nothing Then ds.Tables.Remove("EditRegistration")
        da.Fill(ds, "EditRegistration")
        ' An unknown track leaves the fields as they were; its grids were already cleared by
        ' TextBoxTrackNumber_TextChanged.
        If ds.Tables("EditRegistration").Rows.Count < 1 Then Exit Sub
        With ds.Tables("EditRegistration").Rows(0)
            TextBoxPatientId.Text = .Item("PatientID") & ""
            ' The track date also sets the earliest payment date allowed, through
            ' DateTimePickerPaymentDate_ValueChanged.
            If Not IsDBNull(.Item("TrackDate")) Then DateTimePickerTrackDate.Value = .Item("TrackDate")
            ComboBoxRefferedBy.Text = .Item("ReferredByName") & ""
            ' Setting the code fires TextBoxCareOfCode_TextChanged, which looks the name up; the
            ' name from the query is then set directly as well.
            TextBoxCareOfCode.Text = .Item("CareOf") & ""
            ComboBoxCareOf.Text = .Item("CareOfName") & ""
            TextBoxMarketingByCode.Text = .Item("MarketingBy") & ""
            ComboBoxMarketingBy.Text = .Item("MarketingName") & ""
            ComboBoxDepartment.Text = .Item("Department") & ""
            If Not IsDBNull(.Item("ReportDeliveryDateTime")) Then
                ' The date picker gets only the date part and the time picker the full value, and
                ' the save joins the two back together.
                DateTimePickerReportDeliveryDate.Value = CDate(.Item("ReportDeliveryDateTime")).Date
                DateTimePickerReportDeliveryTime.Value = .Item("ReportDeliveryDateTime")
            End If
            TextBoxRoomNumber.Text = .Item("RoomNo") & ""
            TextBoxWard.Text = .Item("Ward") & ""
            TextBoxBed.Text = .Item("Bed") & ""
            TextBoxCabin.Text = .Item("Cabin") & ""
            ' What the track has already paid becomes the advance, and the received box starts
            ' empty, so a save records only the amount typed afterwards.
            TextBoxAdvance.Text = Val(.Item("Paid") & "")
            TextBoxReceivedAmount.Text = ""
            LoadItems(Track)
            ' Set after LoadItems on purpose. Rebuilding the service-type grid writes its Discount
            ' cells, and once the form is shown that rewrites this box with their sum; this line
            ' puts the registration's stored discount back.
            TextBoxDiscountAmount.Text = Val(.Item("DiscountAmount") & "")
        End With
    End Sub

    Private Sub LoadItems(ByVal Track As String)
        ' For JobType 'C' the item's Description holds a doctor code, and for other job types a
        ' service code. Title and ServiceType are looked up accordingly, and every consultation
        ' falls under the type "Consultency".
        SqlText = "select i.*, case when i.JobType='C' then (select Doctor_Name from DoctorSetup where DOCTOR_CODE=i.Description) else (select ServiceTitle from ServiceSetup where ServiceCode=i.Description) end as Title, case when i.JobType='C' then 'Consultency' else (select ServiceType from ServiceSetup where ServiceCode=i.Description) end as ServiceType from " & T("RegistrationItems") & " i where TrackNumber=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@TrackNumber", Track)
        da.SelectCommand = cmd
        If ds.Tables("EditRegistrationItems") IsNot Nothing Then ds.Tables.Remove("EditRegistrationItems")
        da.Fill(ds, "EditRegistrationItems")
        DataGridView2.Rows.Clear()
        For Each Row As DataRow In ds.Tables("EditRegistrationItems").Rows
            ' JobType "T" is shown as "Test" and any other value as "Consultency". A missing
            ' appointment date becomes today, and Val turns missing amounts into 0.
            AddItem(IIf(Row("JobType") & "" = "T", "Test", "Consultency"), Row("Title") & "", Row("Description") & "", Row("ServiceType") & "", Val(Row("Amount") & ""), Val(Row("ItemDiscountAmount") & ""), IIf(IsDBNull(Row("AppointmentDate")), Now.Date, Row("AppointmentDate")), Row("AppointmentTime") & "")
        Next
        ' Totals are computed once, after all rows are in.
        CalculateTotal()
    End Sub

    Private Sub AddItem(ByVal JobType As String, ByVal Title As String, ByVal Code As String, ByVal ServiceType As String, ByVal Amount As Double, ByVal Discount As Double, ByVal AppointmentDate As Date, ByVal AppointmentTime As String)
        ' Fills one DataGridView2 row by column name; ButtonAddNew_Click reads the same columns
        ' back when saving. Adding a row does not update the totals, so every caller runs
        ' CalculateTotal afterwards.
        Dim r As Integer = DataGridView2.Rows.Add()
        DataGridView2.Item("Jobtype", r).Value = JobType
        DataGridView2.Item("Description", r).Value = Title
        DataGridView2.Item("ServiceCode", r).Value = Code
        DataGridView2.Item("ServiceType1", r).Value = ServiceType
        DataGridView2.Item("Amount", r).Value = Amount
        DataGridView2.Item("ItemDiscountAmount", r).Value = Discount
        DataGridView2.Item("AppointmentDate", r).Value = AppointmentDate
        DataGridView2.Item("AppointmentTime", r).Value = AppointmentTime
        DataGridView2.Item("SupportingItemParent", r).Value = ""
    End Sub

    ''' <summary>
    ''' The charge is the items' amounts, the service-type bill their sums by type.
    ''' </summary>
    Private Sub CalculateTotal()
        Dim Total As Double = 0
        Dim Types As New Dictionary(Of String, Double())
        For r As Integer = 0 To DataGridView2.Rows.Count - 1
            Dim Amount As Double = Val(DataGridView2.Item("Amount", r).Value)
            Dim sType As String = DataGridView2.Item("ServiceType1", r).Value & ""
            Total += Amount
            ' Each type keeps {count, bill, discount}. For example, Blood 500 (discount 50), Blood
            ' 300 and a consultation of 800 give Blood {2, 800, 50}, Consultency {1, 800, 0} and a
            ' total of 1600.
            If Not Types.ContainsKey(sType) Then Types(sType) = New Double() {0, 0, 0}
            Types(sType)(0) += 1
            Types(sType)(1) += Amount
            Types(sType)(2) += Val(DataGridView2.Item("ItemDiscountAmount", r).Value)
        Next
        ' Rebuilding fires DataGridView1_RowsAdded for each row. Writing the Discount cells fires
        ' CellValueChanged, which after Shown sets TextBoxDiscountAmount to the per-type sum.
        DataGridView1.Rows.Clear()
        For Each Pair In Types
            Dim r As Integer = DataGridView1.Rows.Add()
            DataGridView1.Item("ServiceType", r).Value = Pair.Key
            DataGridView1.Item("ServiceQuantity", r).Value = Pair.Value(0)
            DataGridView1.Item("Bill", r).Value = Pair.Value(1)
            DataGridView1.Item("Discount", r).Value = Pair.Value(2)
        Next
        ' Setting the charge fires CalculateBill. The call below then spreads the payment over the
        ' filled rows.
        TextBoxTotalRegistrationCharge.Text = Total
        SetServiceTypePaymentAmount()
    End Sub

    ''' <summary>
    ''' Each service type keeps what it was paid before the edit; the amount received now is spread
    ''' over the rows in order, each up to its bill less discount and paid, as the registration form
    ''' spreads its payment.
    ''' </summary>
    Private Sub SetServiceTypePaymentAmount()
        Dim RemainingPayment As Double = Val(TextBoxReceivedAmount.Text)
        For r As Integer = 0 To DataGridView1.Rows.Count - 1
            Dim Paid As Double = 0
            ' A type missing from PaidOnServiceType counts as paid 0, because TryGetValue leaves
            ' Paid at 0.
            PaidOnServiceType.TryGetValue(DataGridView1.Item("ServiceType", r).Value & "", Paid)
            ' Example: 1000 received. A type with bill 800, discount 50 and 300 paid has room for
            ' 450, so it shows 750 and 550 remains. The next type, with bill 900 and nothing paid,
            ' takes the 550. Math.Max keeps an overpaid type from taking a negative share, and an
            ' amount beyond every row's room is not placed anywhere.
            Dim AmountToAdjust As Double = Math.Max(0, Math.Min(RemainingPayment, Val(DataGridView1.Item("Bill", r).Value) - Val(DataGridView1.Item("Discount", r).Value) - Paid))
            DataGridView1.Item("Payment", r).Value = Paid + AmountToAdjust
            RemainingPayment -= AmountToAdjust
        Next
    End Sub

    ''' <summary>
    ''' Bill is charge less discount; change is what was paid before and now less the bill.
    ''' </summary>
    Private Sub CalculateBill(sender As Object, e As EventArgs) Handles TextBoxTotalRegistrationCharge.TextChanged, TextBoxDiscountAmount.TextChanged, TextBoxAdvance.TextChanged, TextBoxReceivedAmount.TextChanged
        ' Runs on any of the four boxes. Example: charge 1600 and discount 200 give a bill of
        ' 1400. Advance 1000 plus received 500 gives change of 100; a negative change is what is
        ' still due.
        TextBoxTotalBill.Text = Val(TextBoxTotalRegistrationCharge.Text) - Val(TextBoxDiscountAmount.Text)
        TextBoxChangeAmount.Text = Val(TextBoxAdvance.Text) + Val(TextBoxReceivedAmount.Text) - Val(TextBoxTotalBill.Text)
        SetServiceTypePaymentAmount()
    End Sub

    Private Sub TextBoxPatientId_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPatientId.TextChanged
        ' Same 8-character threshold as the track number; an unknown ID leaves the fields as they
        ' are.
        If Len(TextBoxPatientId.Text.Trim) < 8 Then Exit Sub
        SqlText = "select PatientName, PatientAddressLine1, PatientAddressLine2, PatientCity, PatientSex, PatientPhone2, dbo.getYearMonthDayV3(PatientBirthDate, CURRENT_TIMESTAMP) as PatientAge from Patient where PatientId=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@PatientId", TextBoxPatientId.Text.Trim)
        da.SelectCommand = cmd
        If ds.Tables("EditPatient") IsNot Nothing Then ds.Tables("EditPatient").Clear()
        da.Fill(ds, "EditPatient")
        If ds.Tables("EditPatient").Rows.Count < 1 Then Exit Sub
        With ds.Tables("EditPatient").Rows(0)
            TextBoxPatientName.Text = .Item("PatientName") & ""
            TextBoxPatientAddress.Text = .Item("PatientAddressLine1") & ""
            TextBoxHealthCard.Text = .Item("PatientAddressLine2") & ""
            TextBoxPatientCity.Text = .Item("PatientCity") & ""
            TextBoxSex.Text = .Item("PatientSex") & ""
            ComboBoxSex.Text = .Item("PatientSex") & ""
            TextBoxMobile.Text = .Item("PatientPhone2") & ""
            Dim Age As String = .Item("PatientAge") & ""
            ' The age string is read by position: characters 1–3 are years, 4–5 months and 6–7
            ' days. Val drops leading zeros, so "0250312" gives 25, 3 and 12.
            ComboBoxPatientAgeYear.Text = Val(Mid(Age, 1, 3))
            ComboBoxPatientAgeMonth.Text = Val(Mid(Age, 4, 2))
            ComboBoxPatientAgeDay.Text = Val(Mid(Age, 6, 2))
            TextBoxPatientAge.Text = ComboBoxPatientAgeYear.Text & "Y " & ComboBoxPatientAgeMonth.Text & "M " & ComboBoxPatientAgeDay.Text & "D"
        End With
    End Sub

    ''' <summary>
    ''' Tests list the active services, consultations the active doctors, each with its fee.
    ''' </summary>
    Private Sub ComboBoxJobType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxJobType.SelectedIndexChanged
        ' Both queries return the same four columns (Title, Code, Fee, ServiceType) plus a blank
        ' option, so the description and add handlers read either list the same way. Consultations
        ' get the type "Consultency", as in LoadItems.
        If ComboBoxJobType.Text = "Test" Then
            SqlText = "select '' as Title, '' as Code, 0 as Fee, '' as ServiceType union select ServiceTitle, ServiceCode, ServiceFee, ServiceType from ServiceSetup where ServiceStatus=1 and ServiceTitle<>'VOID'"
        Else
            SqlText = "select '' as Title, '' as Code, 0 as Fee, '' as ServiceType union select Doctor_Name, DOCTOR_CODE, Doctor_Fee, 'Consultency' from DoctorSetup where DoctorActive='True' and Doctor_Name<>'VOID'"
        End If
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("EditDescription") IsNot Nothing Then ds.Tables("EditDescription").Clear()
        da.Fill(ds, "EditDescription")
        PopulateCombo(ComboBoxDescription, ds, "EditDescription", "Title")
    End Sub

    Private Sub ComboBoxDescription_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxDescription.SelectedIndexChanged
        If ds.Tables("EditDescription") Is Nothing Then Exit Sub
        ' Finds the chosen title in the cached list, with quotes doubled for the DataTable filter.
        ' The first match's fee fills the amount box, and it is that box, not the list, that
        ' ButtonAdd_Click charges.
        Dim Rows() As DataRow = ds.Tables("EditDescription").Select("Title = '" & ComboBoxDescription.Text.Replace("'", "''") & "'")
        If Rows.Length > 0 Then TextBoxAmount.Text = Rows(0)("Fee")
    End Sub

    Private Sub ComboBoxDescription_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxDescription.LostFocus
        ' Text that does not exactly match an item is cleared, so only listed entries can be
        ' added.
        If ComboBoxDescription.FindStringExact(ComboBoxDescription.Text) < 0 Then ComboBoxDescription.Text = ""
    End Sub

    ''' <summary>
    ''' Adds the chosen service or consultation to the registration's items, once.
    ''' </summary>
    Private Sub ButtonAdd_Click(sender As Object, e As EventArgs) Handles ButtonAdd.Click
        ' The Code<>'' condition rejects the blank option, so nothing is added without a real
        ' selection.
        Dim Rows() As DataRow = ds.Tables("EditDescription").Select("Title = '" & ComboBoxDescription.Text.Replace("'", "''") & "' and Code<>''")
        If Rows.Length = 0 Then
            MessageBox.Show("Please select a service", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        For r As Integer = 0 To DataGridView2.Rows.Count - 1
            ' Duplicates are checked by code and job type together, so a test and a consultation
            ' that share a code can both be added.
            If DataGridView2.Item("ServiceCode", r).Value & "" = Rows(0)("Code") And DataGridView2.Item("Jobtype", r).Value & "" = ComboBoxJobType.Text Then
                MessageBox.Show("Item already selected.", belnelor)
                Exit Sub
            End If
        Next
        ' A new item starts with no discount, the appointment picker's date and the time picker's
        ' short time string.
        AddItem(ComboBoxJobType.Text, Rows(0)("Title"), Rows(0)("Code"), Rows(0)("ServiceType") & "", Val(TextBoxAmount.Text), 0, DateTimePickerAppointment.Value.Date, DateTimePickerAppointTime.Value.ToShortTimeString)
        CalculateTotal()
        ComboBoxDescription.Text = ""
    End Sub

    Private Sub DataGridView2_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles DataGridView2.RowsRemoved
        ' Removing an item recomputes the count, bill and charge.
        CalculateTotal()
    End Sub

    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        If e.RowIndex < 0 Then Exit Sub
        ' A click on the row header (column -1) switches to keystroke/F2 editing and ends any edit
        ' in progress. A click on a cell switches to edit-on-enter and starts editing at once.
        If e.ColumnIndex = -1 Then
            DataGridView2.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
            DataGridView2.EndEdit()
        ElseIf DataGridView2.EditMode <> DataGridViewEditMode.EditOnEnter Then
            DataGridView2.EditMode = DataGridViewEditMode.EditOnEnter
            DataGridView2.BeginEdit(False)
        End If
        DataGridView2.Rows(e.RowIndex).Selected = True
    End Sub

    ''' <summary>
    ''' The preparation notes of the test clicked.
    ''' </summary>
    Private Sub DataGridView2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        ListBoxTestDescription.Items.Clear()
        ' Only tests have preparation notes. The list is cleared first, so a consultation shows
        ' none.
        If DataGridView2.Item("Jobtype", e.RowIndex).Value & "" <> "Test" Then Exit Sub
        SqlText = "select p.PreparationDescription from ServicePreparation s inner join Preparation p on p.code=s.PreparationCode where s.ServiceCode=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@ServiceCode", DataGridView2.Item("ServiceCode", e.RowIndex).Value & "")
        da.SelectCommand = cmd
        If ds.Tables("EditPreparation") IsNot Nothing Then ds.Tables("EditPreparation").Clear()
        da.Fill(ds, "EditPreparation")
        For i As Integer = 0 To ds.Tables("EditPreparation").Rows.Count - 1
            ' Notes are numbered from 1.
            ListBoxTestDescription.Items.Add((i + 1) & ". " & ds.Tables("EditPreparation").Rows(i)(0))
        Next
    End Sub

    Private Sub DataGridView2_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView2.EditingControlShowing
        ' Applies only when the AppointmentDate cell's editor is a DateTimePicker; it then shows
        ' day/month/year.
        If DataGridView2.CurrentCell.ColumnIndex = DataGridView2.Columns("AppointmentDate").Index AndAlso TypeOf e.Control Is DateTimePicker Then
            Dim Picker As DateTimePicker = CType(e.Control, DateTimePicker)
            Picker.Format = DateTimePickerFormat.Custom
            Picker.CustomFormat = "dd/MM/yyyy"
        End If
    End Sub

    ''' <summary>
    ''' A discount typed on a service type: the registration's discount is their sum.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' Ignores changes made before the form is shown and changes on the header row.
        If formStatus = 0 Or e.RowIndex < 0 Then Exit Sub
        If e.ColumnIndex <> DataGridView1.Columns("Discount").Index Then Exit Sub
        Dim Total As Double = 0
        For r As Integer = 0 To DataGridView1.Rows.Count - 1
            ' Example: type discounts of 50 and 30 give 80, which fires CalculateBill. The
            ' per-item discounts in DataGridView2 are left as they are.
            Total += Val(DataGridView1.Item("Discount", r).Value)
        Next
        TextBoxDiscountAmount.Text = Total
    End Sub

    ''' <summary>
    ''' A service-type row added shows what its type was paid, with its share of the amount received.
    ''' </summary>
    Private Sub DataGridView1_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles DataGridView1.RowsAdded
        ' Fires as CalculateTotal adds each row, before its cells are set. The final call in
        ' CalculateTotal spreads the payment over the filled rows.
        SetServiceTypePaymentAmount()
    End Sub

    Private Sub DateTimePickerPaymentDate_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerPaymentDate.ValueChanged
        ' A payment cannot be dated before the registration: an earlier date is moved up to the
        ' track date, and the time comes from its own picker.
        If DateTimePickerPaymentDate.Value.Date < DateTimePickerTrackDate.Value.Date Then DateTimePickerPaymentDate.Value = DateTimePickerTrackDate.Value.Date
    End Sub

    ''' <summary>
    ''' Saves the edit: the items and service-type bill are written anew, the registration's charge,
    ''' discount, referrer, care-of and room updated and the amount received recorded as a payment.
    ''' The receipt is shown as it was and as it is.
    ''' </summary>
    Private Sub ButtonAddNew_Click(sender As Object, e As EventArgs) Handles ButtonAddNew.Click
        Dim Track As String = TextBoxTrackNumber.Text.Trim
        ' The track must exist in the day or evening table that T maps it to.
        If GetSingleData("Registration", "TrackNumber", "select TrackNumber from " & T("Registration") & " where TrackNumber=?", Track) = "" Then
            MessageBox.Show("Please provide track number.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If DataGridView2.Rows.Count < 1 Then
            MessageBox.Show("Please add a job", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' A discount above the charge is refused; a discount equal to the charge is allowed and
        ' leaves a bill of 0.
        If Val(TextBoxDiscountAmount.Text) > Val(TextBoxTotalRegistrationCharge.Text) Then
            MessageBox.Show("Discount is more than the charge", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If MessageBox.Show("Do you want to update?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' The "before" receipt is produced before any statement runs, so it shows the stored
        ' state.
        If CheckBoxShowRegistration.Checked Then ShowReceipt(1, "Money Recipt - Before Edit")
        Dim Statements As New List(Of OleDbCommand)
        ' Items are replaced wholesale: all are deleted, then the grid rows are inserted. Removed
        ' rows disappear, and every row, including kept ones, gets sample collection '0', report
        ' generation 0 and an empty note.
        Statements.Add(Command("DELETE FROM " & T("RegistrationItems") & " WHERE TrackNumber=?", Track))
        For r As Integer = 0 To DataGridView2.Rows.Count - 1
            ' "Test" is stored as "T" and anything else as "C", the reverse of LoadItems.
            Statements.Add(Command("INSERT INTO " & T("RegistrationItems") & " (TrackNumber, JobType, Description, Amount, ItemDiscountAmount, AppointmentDate, AppointmentTime, SampleCollection, ReportGeneration, ItemNote) VALUES (?,?,?,?,?,?,?,'0',0,'')", Track, IIf(DataGridView2.Item("Jobtype", r).Value = "Test", "T", "C"), DataGridView2.Item("ServiceCode", r).Value & "", Val(DataGridView2.Item("Amount", r).Value), Val(DataGridView2.Item("ItemDiscountAmount", r).Value), CDate(DataGridView2.Item("AppointmentDate", r).Value).Date, DataGridView2.Item("AppointmentTime", r).Value & ""))
        Next
        ' The per-type rows are replaced too. Each new Payment is the running total (paid before
        ' plus this share), and PaymentOn is the database's getdate().
        Statements.Add(Command("DELETE FROM RegistrationPaymentOnServiceType WHERE TrackNumber=?", Track))
        For r As Integer = 0 To DataGridView1.Rows.Count - 1
            Statements.Add(Command("INSERT INTO RegistrationPaymentOnServiceType (TrackNumber, ServiceType, ServiceQuantity, Bill, Discount, Payment, PaymentOn, EntryBy, CareOf, PaymentType) VALUES (?,?,?,?,?,?,getdate(),?,?,?)", Track, DataGridView1.Item("ServiceType", r).Value & "", Val(DataGridView1.Item("ServiceQuantity", r).Value), Val(DataGridView1.Item("Bill", r).Value), Val(DataGridView1.Item("Discount", r).Value), Val(DataGridView1.Item("Payment", r).Value), UserName, TextBoxCareOfCode.Text, ComboBoxPaymentType.Text))
        Next
        ' The combo text "Name (Status)" is matched back to a code by building the same string in
        ' SQL.
        Dim ReferredBy As String = GetSingleData("DoctorSetup", "DOCTOR_CODE", "select DOCTOR_CODE from DoctorSetup where Doctor_Name + ' (' + Doctor_Status + ')'=?", ComboBoxRefferedBy.Text)
        ' TotalPayment becomes the advance plus the amount received, e.g. 1000 + 500 = 1500.
        Statements.Add(Command("UPDATE " & T("Registration") & " SET PatientID=?, TotalRegistrationCharge=?, DiscountAmount=?, TotalPayment=?, ReferredBy=?, CareOf=?, RoomNo=?, Ward=?, Bed=?, Cabin=? WHERE TrackNumber=?", TextBoxPatientId.Text.Trim, Val(TextBoxTotalRegistrationCharge.Text), Val(TextBoxDiscountAmount.Text), Val(TextBoxAdvance.Text) + Val(TextBoxReceivedAmount.Text), ReferredBy, TextBoxCareOfCode.Text, TextBoxRoomNumber.Text, TextBoxWard.Text, TextBoxBed.Text, TextBoxCabin.Text, Track))
        ' A payment row is written only when something was received. Its time is the payment
        ' picker's date plus the time picker's time of day.
        If Val(TextBoxReceivedAmount.Text) <> 0 Then
            Statements.Add(Command("INSERT INTO " & T("RegistrationPayments") & " (TrackNumber, PaymentOn, PaymentAmount, PaymentType, TransactionID, EntryBy) VALUES (?,?,?,?,?,?)", Track, DateTimePickerPaymentDate.Value.Date + DateTimePickerPaymentTime.Value.TimeOfDay, Val(TextBoxReceivedAmount.Text), ComboBoxPaymentType.Text, TextBoxTransactionID.Text, UserName))
        End If
        ' All statements run in one transaction. On failure nothing is written, the form is not
        ' reloaded and no "after" receipt is shown.
        If Not RunAll(Statements) Then Exit Sub
        ' The reload turns the received amount into the advance and empties the received box, so
        ' saving again does not record the same payment twice.
        LoadRegistration(Track)
        ShowReceipt(0, "Money Recipt - After Edit")
    End Sub

    Private Function Command(ByVal Sql As String, ByVal ParamArray Values() As Object) As OleDbCommand
        ' Values are bound in the order given, filling the "?" placeholders from left to right.
        ' The connection is not opened here; RunAll opens it.
        Dim c As New OleDbCommand(Sql, Conn)
        For Each Value As Object In Values
            c.Parameters.AddWithValue("?", Value)
        Next
        Return c
    End Function

    ''' <summary>
    ''' Runs the statements of one change together: all of them or, on an error, none.
    ''' </summary>
    Private Function RunAll(ByVal Statements As List(Of OleDbCommand)) As Boolean
        Dim Transaction As OleDbTransaction = Nothing
        Try
            Conn.Open()
            Transaction = Conn.BeginTransaction()
            For Each c As OleDbCommand In Statements
                ' Each command is given the transaction, because OleDb refuses to run a command
                ' without it while the connection has a transaction pending.
                c.Transaction = Transaction
                cmdresults = c.ExecuteNonQuery()
            Next
            Transaction.Commit()
            Conn.Close()
            Return True
        Catch ex As Exception
            ' Transaction is still Nothing only if Open or BeginTransaction failed, in which case
            ' there is nothing to roll back.
            If Transaction IsNot Nothing Then Transaction.Rollback()
            Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The money receipt of the track, through the registration form's own receipt.
    ''' </summary>
    Private Sub ShowReceipt(ByVal rType As Integer, ByVal Title As String)
        ' A new PMS_AppointmentSinglePage is created only to call its PrintMoneyReceipt. rType is
        ' 1 for the before-edit receipt and 0 for the others.
        Dim Receipt As New PMS_AppointmentSinglePage
        Receipt.PrintMoneyReceipt(Me, TextBoxTrackNumber.Text.Trim, rType, Title, True, TextBoxRoomNumber.Text, False, CheckBoxPad.Checked, CheckBoxHideReferby.Checked, CheckBoxMoneyReceiptPrint.Checked, True, CheckBoxReportDelivery.Checked)
    End Sub

    Private Sub ButtonShowReceipt_Click(sender As Object, e As EventArgs) Handles ButtonShowReceipt.Click
        ' With no track there is nothing to show.
        If TextBoxTrackNumber.Text.Trim = "" Then Exit Sub
        ShowReceipt(0, "Money Receipt")
    End Sub

    ''' <summary>
    ''' Voids the registration: its charge, discount and items come to nothing and it is suspended;
    ''' the items stay on record marked VOID.
    ''' </summary>
    Private Sub ButtonVoid_Click(sender As Object, e As EventArgs) Handles ButtonVoid.Click
        Dim Track As String = TextBoxTrackNumber.Text.Trim
        If GetSingleData("Registration", "TrackNumber", "select TrackNumber from " & T("Registration") & " where TrackNumber=?", Track) = "" Then Exit Sub
        If MessageBox.Show("Do you want to void this registration?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Dim Statements As New List(Of OleDbCommand)
        ' Charges, discounts and bills are zeroed and the registration is flagged
        ' TemporarySuspended; payments already recorded are left untouched. The three updates run
        ' as one transaction.
        Statements.Add(Command("UPDATE " & T("Registration") & " SET TotalRegistrationCharge=0, DiscountAmount=0, TemporarySuspended=1 WHERE TrackNumber=?", Track))
        Statements.Add(Command("UPDATE " & T("RegistrationItems") & " SET Amount=0, ItemDiscountAmount=0, ItemNote='VOID' WHERE TrackNumber=?", Track))
        Statements.Add(Command("UPDATE RegistrationPaymentOnServiceType SET Bill=0, Discount=0 WHERE TrackNumber=?", Track))
        If Not RunAll(Statements) Then Exit Sub
        ' The reload shows the zeroed items and bill.
        LoadRegistration(Track)
        ShowReceipt(0, "Money Receipt - Void")
    End Sub

    Private Sub ButtonSearch_Click(sender As Object, e As EventArgs) Handles ButtonSearch.Click
        Dim f As New SearchForm
        ' The search form is handed TextBoxLastTrackNumber. A track placed there goes through that
        ' box's TextChanged handler, which loads it.
        f.passTextbox(TextBoxLastTrackNumber, 1, "Registration")
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' A track number, patient ID or phone typed finds the newest registration it belongs to.
    ''' </summary>
    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' Same 8-character threshold as the other lookups.
        If Len(TextBoxSearchValue.Text.Trim) < 8 Then Exit Sub
        Dim Value As String = TextBoxSearchValue.Text.Trim
        ' The same value is tried as a track number, a patient ID and a phone number, and the
        ' highest matching track number wins.
        Dim Track As String = GetSingleData("Registration", "TrackNumber", "select top 1 r.TrackNumber from Registration r inner join Patient p on p.PatientId=r.PatientID where r.TrackNumber=? or r.PatientID=? or p.PatientPhone2=? order by r.TrackNumber desc", Value, Value, Value)
        ' With no match the current track is kept.
        If Track <> "" Then TextBoxLastTrackNumber.Text = Track
    End Sub

    Private Sub ButtonNewPatient_Click(sender As Object, e As EventArgs) Handles ButtonNewPatient.Click
        Dim f As New Patient
        ' The patient form is handed TextBoxPatientId. An ID set there loads the patient through
        ' TextBoxPatientId_TextChanged.
        f.PassTextbox(TextBoxPatientId, 1)
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' The patient's name, address, city, phone, sex and age (as a birth date) are updated.
    ''' </summary>
    Private Sub ButtonUpdatePatientInfo_Click(sender As Object, e As EventArgs) Handles ButtonUpdatePatientInfo.Click
        If TextBoxPatientId.Text.Trim = "" Or TextBoxPatientName.Text.Trim = "" Then Exit Sub
        If MessageBox.Show("Do you want to update patient info?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' The birth date is derived from the age by going back from today: years first, then
        ' months, then days. Age 25Y 3M 12D gives today minus 25 years, minus 3 months, minus 12
        ' days.
        Dim BirthDate As Date = Now.Date.AddYears(-Val(ComboBoxPatientAgeYear.Text)).AddMonths(-Val(ComboBoxPatientAgeMonth.Text)).AddDays(-Val(ComboBoxPatientAgeDay.Text))
        ' A single statement still goes through RunAll, which handles the connection and shows any
        ' error.
        RunAll(New List(Of OleDbCommand) From {Command("UPDATE Patient SET PatientName=?, PatientAddressLine1=?, PatientCity=?, PatientPhone2=?, PatientSex=?, PatientBirthDate=? WHERE PatientId=?", TextBoxPatientName.Text.Trim, TextBoxPatientAddress.Text, TextBoxPatientCity.Text, TextBoxMobile.Text, ComboBoxSex.Text, BirthDate, TextBoxPatientId.Text.Trim)})
    End Sub

    ''' <summary>
    ''' A referrer not in the list is added as a doctor of the status chosen (Internal/External).
    ''' </summary>
    Private Sub ButtonNewRefferedBy_Click(sender As Object, e As EventArgs) Handles ButtonNewRefferedBy.Click
        Dim DoctorName As String = ComboBoxRefferedBy.Text.Trim
        ' Only a non-empty name that is not already an exact list item is added.
        If DoctorName = "" Or ComboBoxRefferedBy.FindStringExact(DoctorName) >= 0 Then Exit Sub
        ' The new code is one above the largest numeric DOCTOR_CODE, and codes that are not
        ' numeric are ignored. Example: a maximum of 257 gives "258". With no numeric code,
        ' Val("") + 1 gives 1, which the next line raises to "100".
        Dim Code As String = Val(GetSingleData("DoctorSetup", "Code", "select max(cast(DOCTOR_CODE as numeric)) as Code from DoctorSetup where isnumeric(DOCTOR_CODE)=1")) + 1
        If Val(Code) < 100 Then Code = "100"
        ' The new doctor gets fee 0, active status, all seven days ("1234567") and its name as
        ' RefName.
        If Not RunAll(New List(Of OleDbCommand) From {Command("INSERT INTO DoctorSetup (DOCTOR_CODE, Doctor_Name, Doctor_Status, Doctor_Fee, DoctorActive, DefaultReferredBy, ServiceAvailableDays, RefName) VALUES (?,?,?,0,'True','False','1234567',?)", Code, DoctorName, ComboBoxDoctorStatus.Text, DoctorName)}) Then Exit Sub
        ' The lists are reloaded first, so the new "Name (Status)" item exists before it is
        ' selected.
        getInitialValues()
        ComboBoxRefferedBy.Text = DoctorName & " (" & ComboBoxDoctorStatus.Text & ")"
    End Sub

    Private Sub ComboBoxRefferedBy_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxRefferedBy.LostFocus
        ' A blank name or one already listed is left alone. Any other name offers to save a new
        ' doctor, and answering No clears the text.
        If ComboBoxRefferedBy.Text.Trim = "" Or ComboBoxRefferedBy.FindStringExact(ComboBoxRefferedBy.Text) >= 0 Then Exit Sub
        If MessageBox.Show("The Doctor is not in the list, Do you want to save this?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ButtonNewRefferedBy_Click(sender, e)
        Else
            ComboBoxRefferedBy.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The referrers listed are the active doctors of the status chosen.
    ''' </summary>
    Private Sub ComboBoxDoctorStatus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxDoctorStatus.SelectedIndexChanged
        ' The typed text is kept and put back after the list is refilled for the new status.
        Dim Typed As String = ComboBoxRefferedBy.Text
        SqlText = "Select '' as Name Union Select Doctor_Name + ' (' + Doctor_Status + ')' From DoctorSetup Where DoctorActive = 'True' and Doctor_Name<>'VOID' and Doctor_Status=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@Status", ComboBoxDoctorStatus.Text)
        da.SelectCommand = cmd
        If ds.Tables("EditAppointmentComboBoxRefferedBy") IsNot Nothing Then ds.Tables("EditAppointmentComboBoxRefferedBy").Clear()
        da.Fill(ds, "EditAppointmentComboBoxRefferedBy")
        PopulateCombo(ComboBoxRefferedBy, ds, "EditAppointmentComboBoxRefferedBy", "Name")
        ComboBoxRefferedBy.Text = Typed
    End Sub

    Private Sub ComboBoxCareOf_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCareOf.SelectedIndexChanged
        ' The name is turned into a code. The code box's handler then finds the same name, and its
        ' Name <> Text check leaves the combo as it is.
        TextBoxCareOfCode.Text = GetSingleData("CareofSetup", "CAREOF_CODE", "select CAREOF_CODE from CareofSetup where CAREOf_NAME=?", ComboBoxCareOf.Text)
    End Sub

    Private Sub ComboBoxCareOf_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxCareOf.LostFocus
        ' Text that is not exactly an item is cleared.
        If ComboBoxCareOf.FindStringExact(ComboBoxCareOf.Text) < 0 Then ComboBoxCareOf.Text = ""
    End Sub

    Private Sub TextBoxCareOfCode_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCareOfCode.TextChanged
        If TextBoxCareOfCode.Text.Trim = "" Then Exit Sub
        Dim Name As String = GetSingleData("CareofSetup", "CAREOf_NAME", "select CAREOf_NAME from CareofSetup where CAREOF_CODE=?", TextBoxCareOfCode.Text.Trim)
        ' Only a name that exists and differs from the shown one is written, so an unknown code
        ' leaves the combo unchanged.
        If Name <> "" And ComboBoxCareOf.Text <> Name Then ComboBoxCareOf.Text = Name
    End Sub

    Private Sub ComboBoxMarketingBy_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxMarketingBy.SelectedIndexChanged
        ' Same name-to-code lookup as care-of, for marketing.
        TextBoxMarketingByCode.Text = GetSingleData("MarketingSetup", "MARKETING_CODE", "select MARKETING_CODE from MarketingSetup where MARKETING_NAME=?", ComboBoxMarketingBy.Text)
    End Sub

    Private Sub TextBoxMarketingByCode_TextChanged(sender As Object, e As EventArgs) Handles TextBoxMarketingByCode.TextChanged
        If TextBoxMarketingByCode.Text.Trim = "" Then Exit Sub
        Dim Name As String = GetSingleData("MarketingSetup", "MARKETING_NAME", "select MARKETING_NAME from MarketingSetup where MARKETING_CODE=?", TextBoxMarketingByCode.Text.Trim)
        ' Same code-to-name rule as care-of: an unknown code or the same name changes nothing.
        If Name <> "" And ComboBoxMarketingBy.Text <> Name Then ComboBoxMarketingBy.Text = Name
    End Sub

    ''' <summary>
    ''' Changes one field of the registration at once, after asking.
    ''' </summary>
    Private Sub ChangeRegistration(ByVal What As String, ByVal Column As String, ByVal Value As Object)
        ' Writes straight to the track's table through T, apart from ButtonAddNew_Click. Column is
        ' placed into the SQL text; the callers pass only fixed column names.
        If TextBoxTrackNumber.Text.Trim = "" Then Exit Sub
        If MessageBox.Show("Do you want to change " & What & "?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        RunAll(New List(Of OleDbCommand) From {Command("UPDATE " & T("Registration") & " SET " & Column & "=? WHERE TrackNumber=?", Value, TextBoxTrackNumber.Text.Trim)})
    End Sub

    Private Sub ButtonChangeCareOf_Click(sender As Object, e As EventArgs) Handles ButtonChangeCareOf.Click
        ' A blank code is stored as "".
        ChangeRegistration("care of", "CareOf", TextBoxCareOfCode.Text.Trim)
    End Sub

    Private Sub ButtonChangeMarketing_Click(sender As Object, e As EventArgs) Handles ButtonChangeMarketing.Click
        ChangeRegistration("marketing", "MarketingBy", TextBoxMarketingByCode.Text.Trim)
    End Sub

    Private Sub ButtonChangeDepartment_Click(sender As Object, e As EventArgs) Handles ButtonChangeDepartment.Click
        ChangeRegistration("department", "Department", ComboBoxDepartment.Text.Trim)
    End Sub

    Private Sub ButtonChangeReportDeliveryTime_Click(sender As Object, e As EventArgs) Handles ButtonChangeReportDeliveryTime.Click
        ' Joins the date picker's date with the time picker's time of day, e.g. a chosen date plus
        ' 17:30.
        ChangeRegistration("report delivery time", "ReportDeliveryDateTime", DateTimePickerReportDeliveryDate.Value.Date + DateTimePickerReportDeliveryTime.Value.TimeOfDay)
    End Sub
End Class
