' Registers a patient's evening visit and its services, then prints the slip and money receipt.
' SaveRecord validates and confirms, then runs a stored procedure that returns a new track number.
' That number keys the job rows, the payment rows per service type and an optional B2B link, all
' written afterwards. Picking a consultant fills in the fee, department, room and available days,
' and preselects a consultancy type from the days since the patient's last visit. Conn, cmd, da,
' datasetLocal and SqlText are shared fields reused by every method. Methods open and close Conn
' around ExecuteNonQuery, while da.Fill opens and closes a closed connection itself.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports System.ComponentModel

Partial Public Class PMS_AppointmentEvening
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' All the save work happens in SaveRecord, which also re-enables this button.
    ''' </summary>
    Private Sub ButtonAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddNew.Click


        SaveRecord()

    End Sub

    ''' <summary>
    ''' Saves an evening registration. InsertRegistrationEvening creates the patient when
    ''' existingPatientid is empty, writes RegistrationEvening and its payment and returns the new
    ''' track number; the job rows go to RegistrationItemsEvening.
    ''' </summary>
    Private Sub SaveRecord()
        ' Disabled first so another click can't start a second save while the dialog or database
        ' calls run. Each exit path below sets it back to enabled.
        ButtonAddNew.Enabled = False
        ' OrElse short-circuits, so when NotValidData returns True no confirmation dialog is
        ' shown.
        If NotValidData() OrElse MessageBox.Show("Do you want to Save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            ButtonAddNew.Enabled = True
            Exit Sub
        End If
        Dim ServiceSetupCode As String = ""
        Dim PackageCharge As Double = 0
        If ComboBoxPackages.Text.Trim <> "" Then
            ' Package text has the form "code # Charge: amount": "PK01 # Charge: 500" gives code
            ' "PK01" and charge 500. Val turns non-numeric text into 0.
            ServiceSetupCode = ComboBoxPackages.Text.Split("#")(0).Trim
            PackageCharge = Val(ComboBoxPackages.Text.Split("#")(1).Replace("Charge:", "").Trim)
        End If
        ' For a care-of entry with status "Special", each service-type row and both totals get
        ' zero discount and zero payment. Both the procedure and SaveServiceTypePayment then
        ' record nothing paid.
        If GetSingleData("CareOfSetup", "CAREOF_STATUS", "select CAREOF_STATUS from CareOfSetup Where CAREOf_NAME=?", ComboBoxCareOf.Text) = "Special" Then
            For i = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Item("Discount", i).Value = 0
                DataGridView1.Item("Payment", i).Value = 0
            Next
            TextBoxDiscountAmount.Text = 0
            TextBoxReceivedAmount.Text = 0
        End If
        ' The base date comes from the database server's getdate(), not the client clock.
        Dim BirthDateLocal As Date = GetSingleData("AdminPage", "CurrentDate", "Select getdate() as CurrentDate from AdminPage")
        ' Years, months and days are subtracted in that order from the server date. An age of 30
        ' years 2 months 5 days steps back 30 years, then 2 months, then 5 days. Empty boxes count
        ' as 0 through Val.
        BirthDateLocal = BirthDateLocal.AddYears(-Val(ComboBoxPatientAgeYear.Text)).AddMonths(-Val(ComboBoxPatientAgeMonth.Text)).AddDays(-Val(ComboBoxPatientAgeDay.Text))
        ' Builds a 7-character age code from the padded year (3), month (2) and day (2). Age 5
        ' years 3 months 0 days gives "005" & "03" & "00" = "0050300". Right keeps only the last
        ' digits.
        Dim TrackAge As String = Microsoft.VisualBasic.Right("000" & ComboBoxPatientAgeYear.Text.Trim, 3) & Microsoft.VisualBasic.Right("00" & ComboBoxPatientAgeMonth.Text.Trim, 2) & Microsoft.VisualBasic.Right("00" & ComboBoxPatientAgeDay.Text.Trim, 2)
        Try
            ' OleDb ignores parameter names and binds by position, so the order of the array below
            ' must match the procedure's parameter order, one value per placeholder.
            SqlText = "exec InsertRegistrationEvening ?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?"
            cmd = New OleDbCommand(SqlText, Conn)
            ' Received amount is capped at the total bill: received 1200 with bill 1000 sends
            ' 1000. Care-of and marketing codes are sent only when their combo boxes are visible,
            ' otherwise empty. Delivery date and time are joined from two pickers, and only the
            ' part of the police station before the first comma is sent.
            For Each Value As Object In New Object() {existingPatientid, UserName, Val(TextBoxTotalRegistrationCharge.Text), Math.Min(Val(TextBoxReceivedAmount.Text), Val(TextBoxTotalBill.Text)), ReferredBy, Val(TextBoxDiscountAmount.Text), IIf(ComboBoxCareOf.Visible, TextBoxCareOfCode.Text, ""), CheckBoxHealhCardValid.Checked, ComboBoxDiscountFor.Text, TrackAge, ServiceSetupCode, PackageCharge, IIf(ComboBoxMarketingBy.Visible, TextBoxMarketingByCode.Text, ""),
                TextBoxPatientName.Text, TextBoxPatientAddress.Text, TextBoxHealthCard.Text, ComboBoxDistrict.Text.Trim, TextBoxMobile.Text, ComboBoxSex.Text, BirthDateLocal, ComboBoxPoliceStation.Text.Split(",")(0).Trim, TextBoxFather.Text, TextBoxSpouse.Text, TextBoxPatientEmail.Text, TextBoxNID.Text,
                DateTimePickerReportDeliveryDate.Value.Date + DateTimePickerReportDeliveryTime.Value.TimeOfDay, TextBoxWard.Text, TextBoxBed.Text, TextBoxCabin.Text, ComboBoxPatientBloodGroup.Text, ComboBoxPatientUnion.Text, ComboBoxDepartment.Text, ComboBoxPatientType.Text, ComboBoxPatientCategory.Text, ComboBoxPaymentType.Text, TextBoxPaymentDetails.Text, TextBoxTransactionID.Text, TextBoxRoomNumber.Text, AdmissionTrack}
                cmd.Parameters.AddWithValue("?", Value)
            Next
            ' The procedure runs through Fill so its result set, the new track number, lands in
            ' the TrackNumber table.
            da.SelectCommand = cmd
            ' Fill appends to an existing table, so without this clear Rows(0) would still hold
            ' the previous save's track number.
            If datasetLocal.Tables("TrackNumber") IsNot Nothing Then datasetLocal.Tables("TrackNumber").Clear()
            da.Fill(datasetLocal, "TrackNumber")
            Dim LastTrackNumber As String = ""
            ' Concatenating with "" turns a DBNull result into an empty string.
            If datasetLocal.Tables("TrackNumber").Rows.Count > 0 Then LastTrackNumber = datasetLocal.Tables("TrackNumber").Rows(0).Item(0) & ""
            ' No track number means nothing else is written; the user can retry with the inputs
            ' intact.
            If LastTrackNumber = "" Then
                MessageBox.Show("Registration is not saved.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ButtonAddNew.Enabled = True
                Exit Sub
            End If

            ' One open connection serves every item insert and is closed at the end. The Catch
            ' below closes it if an insert fails.
            Conn.Open()
            For i = 0 To DataGridView2.Rows.Count - 1
                ' One RegistrationItemsEvening row per appointment grid row. SampleCollection and
                ' ReportGeneration start at '0', JobType "Test" maps to "T" and anything else to
                ' "C", and only the date part of the appointment date is kept.
                cmd = New OleDbCommand("INSERT INTO RegistrationItemsEvening ([TrackNumber],[JobType],[Description],[Amount],[AppointmentDate],[AppointmentTime],[SampleCollection],[ReportGeneration],[ItemNote]) VALUES (?,?,?,?,?,?,'0','0',?)", Conn)
                For Each Value As Object In New Object() {LastTrackNumber, IIf(DataGridView2.Item("Jobtype", i).Value = "Test", "T", "C"), DataGridView2.Item("ServiceCode", i).Value & "", Val(DataGridView2.Item("Amount", i).Value), CDate(DataGridView2.Item("AppointmentDate", i).Value).Date, DataGridView2.Item("AppointmentTime", i).Value & "", DataGridView2.Item("ItemNote", i).Value & ""}
                    cmd.Parameters.AddWithValue("?", Value)
                Next
                cmdresults = cmd.ExecuteNonQuery()
            Next
            Conn.Close()
            ' Conn is already closed here, which SaveServiceTypePayment needs because it opens
            ' Conn itself. Opening an open OleDbConnection throws.
            SaveServiceTypePayment(LastTrackNumber)
            ' The B2B link is written only when requested. The box is then unchecked so the next
            ' patient doesn't inherit it.
            If CheckBoxB2B.Checked Then InsertB2B(LastTrackNumber, ComboBoxB2BOrganization.Text)
            CheckBoxB2B.Checked = False

            AutoCompletePatient.Add(TextBoxPatientName.Text)
            ' Setting this text fires TextBoxLastTrackNumber_TextChanged. For a 9-character number
            ' that draws the barcode and may set AdmissionTrack, which is checked at the end of
            ' this method.
            TextBoxLastTrackNumber.Text = LastTrackNumber
            TextBoxTrackNumber.Text = LastTrackNumber
            ' ClearAll runs before printing, but it leaves TextBoxRoomNumber alone. The receipt
            ' call below still gets the room, which is cleared only after it.
            ClearAll()
            ' Status 0 makes PrintTrackRecord draw a fresh track barcode from the number instead
            ' of reusing the picture box image.
            If CheckBoxPrintOnAddNew.Checked Then PrintTrackRecord(LastTrackNumber, 0)
            ' The copy count comes from the combo text; non-numeric text gives 0 through Val.
            PrintMoneyReceiptLocal(Me, LastTrackNumber, 0, "Money Receipt", False, TextBoxRoomNumber.Text, CheckBoxDoubleReceipt.Checked, CheckBoxPad.Checked, CheckBoxHideReferby.Checked, CheckBoxMoneyReceiptPrint.Checked, CheckBoxShowReport.Checked, CheckBoxReportDelivery.Checked, CInt(Val(ComboBoxCopies.Text)))
            TextBoxRoomNumber.Text = ""
            SetCurrentDate()
            TextBoxDoctorCode.Text = DefaultReferedByCode
            ComboBoxPaymentType.Text = "Cash"
            TextBoxTransactionID.Text = ""
            TextBoxPaymentDetails.Text = ""
            TextBoxPatientName.Focus()
            ' When the saved track is tied to an admission and UserAccessFrom is "I", the form
            ' closes after the save.
            If AdmissionTrack <> "" And UserAccessFrom = "I" Then Me.Close()
        Catch ex As Exception
            ' Also catches exceptions that PrintTrackRecord does not handle itself. Close is
            ' harmless when Conn is already closed.
            MessageBox.Show(ex.Message)
            Conn.Close()
        End Try
        ButtonAddNew.Enabled = True
    End Sub

    ''' <summary>
    ''' Links the track number to a B2B client. The guard tests the combo box while the value
    ''' written is the parameter, and SaveRecord passes the same combo text.
    ''' </summary>
    Private Sub InsertB2B(TrackNo As String, B2BClient As String)

        If ComboBoxB2BOrganization.Text <> "" Then
            ' Single quotes are doubled so the values stay inside their SQL string literals.
            SqlText = "INSERT INTO [PatientB2BTrackNumber] ([TrackNumber],[B2BClient]) VALUES (" +
            "'" + Replace(TrackNo, "'", "''") + "'," +
            "'" + Replace(B2BClient, "'", "''") + "')"

            cmd = New OleDbCommand(SqlText, Conn)
            ' The INSERT runs through da.Fill. It returns no rows, so the B2BClientInsert table
            ' stays empty, and Fill opens and closes Conn itself.
            da.SelectCommand = cmd


            If ds.Tables("B2BClientInsert") IsNot Nothing Then
                ds.Tables("B2BClientInsert").Clear()
            End If
            da.Fill(ds, "B2BClientInsert")
        End If

    End Sub

    ''' <summary>
    ''' Resets the patient, service and payment inputs for the next entry. The age year, room
    ''' number, track numbers, payment type and print options are left as they are. The patient type
    ''' goes back to "New" and month and day to their first items.
    ''' </summary>
    Private Sub ClearAll()
        ComboBoxPatientType.Text = "New"
        ComboBoxPatientCategory.Text = ""

        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()

        TextBoxPatientId.Text = ""
        TextBoxPatientName.Text = ""


        TextBoxDiscountAmount.Text = ""
        TextBoxReceivedAmount.Text = ""
        ComboBoxCareOf.Text = ""
        ComboBoxMarketingBy.Text = ""
        ComboBoxDiscountFor.Text = ""
        TextBoxHealthCard.Text = ""
        CheckBoxHealhCardValid.Checked = False
        ComboBoxPatientAgeMonth.SelectedIndex = 0
        ComboBoxPatientAgeDay.SelectedIndex = 0
        TextBoxMobile.Text = ""
        TextBoxBed.Text = ""
        TextBoxWard.Text = ""
        TextBoxCabin.Text = ""
        TextBoxPatientEmail.Text = ""
        ComboBoxPatientBloodGroup.Text = ""
        TextBoxPatientAddress.Text = ""
        LabelHealthCardType.Text = ""
        TextBoxDoctorCode.Text = ""
        TextBoxCareOfCode.Text = ""
        TextBoxMarketingByCode.Text = ""
        TextBoxDiscountPercent.Text = ""

        ShowUserWisePayment()
        DateTimePickerAppointment.Value = Now

        TextBoxFather.Text = ""
        TextBoxSpouse.Text = ""
        TextBoxNID.Text = ""
        ComboBoxDistrict.Text = ""
        ComboBoxPoliceStation.Text = ""
        ComboBoxPatientUnion.Text = ""

        ComboBoxTests.Text = ""
        ComboBoxPackages.Text = ""
        ComboBoxConsultency.Text = ""
        ComboBoxTests.Text = ""

        ' The district blanked above is refilled with the location row flagged SetDefault=1; top 1
        ' picks one row if several are flagged.
        ComboBoxDistrict.Text = GetSingleData("BangladeshLocationsThana", "District", "select top 1 District from BangladeshLocationsThana Where SetDefault=1")
        TextBoxServiceCode.Text = ""
        TextBoxConsultantCode.Text = ""

    End Sub
    ''' <summary>
    ''' Writes one RegistrationPaymentOnServiceType row per service-type row with a bill above zero,
    ''' all in a single multi-row INSERT.
    ''' </summary>
    Private Sub SaveServiceTypePayment(pTrackNumber As String)

        SqlText = ""
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            If Val(DataGridView1.Item("Bill", i).Value) > 0 Then



                ' Each qualifying row adds ", (...)". Two rows give ", (a), (b)", and Mid(SqlText,
                ' 2) later drops the leading comma. Numbers are sent as quoted text, and PaymentOn
                ' uses the server's getdate().
                SqlText = SqlText & ", (" &
                "'" & Replace(pTrackNumber, "'", "''") & "'," &
                "'" & Replace(DataGridView1.Item("ServiceType", i).Value & "", "'", "''") & "'," &
                "'" & Replace(DataGridView1.Item("ServiceQuantity", i).Value & "", "'", "''") & "'," &
                "'" & Val(DataGridView1.Item("Bill", i).Value) & "'," &
                "'" & Val(DataGridView1.Item("Discount", i).Value) & "'," &
                "'" & Val(DataGridView1.Item("Payment", i).Value) & "'," &
                "Getdate()," &
                "'" & Replace(UserName, "'", "''") & "'," &
                "'" & TextBoxCareOfCode.Text.Replace("'", "''") & "'," &
                "'" & ComboBoxPaymentType.Text.Replace("'", "''") & "')"

            End If
        Next
        ' With no billed rows there is no VALUES list, so nothing is written.
        If SqlText = "" Then Exit Sub


        SqlText = "INSERT INTO [RegistrationPaymentOnServiceType] ([TrackNumber],[ServiceType],[ServiceQuantity],[Bill],[Discount],[Payment],[PaymentOn],[EntryBy],[CareOf],[PaymentType]) VALUES" + Mid(SqlText, 2)

        ' Conn is opened outside the Try. The Catch closes it and exits so the Close after the Try
        ' isn't reached twice.
        Conn.Open()
        Try

            cmd = New OleDbCommand(SqlText, Conn)
            cmd.CommandText = SqlText
            cmdresults = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
    End Sub

    ''' <summary>
    ''' Fills the Registration table with the slip data for a track number and puts barcode images
    ''' into every row. It then shows or prints a Crystal report bound to that table, depending on
    ''' the check boxes.
    ''' </summary>
    Private Sub PrintTrackRecord(TrackNumber As String, status As Integer)
        SqlText = "exec spPatientRegistrationAppointmentSlip '" + Replace(TrackNumber, "'", "''") + "'"


        Me.Cursor = Cursors.WaitCursor

        Try
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            datasetLocal.EnforceConstraints = False


            If datasetLocal.Tables("Registration") IsNot Nothing Then
                datasetLocal.Tables("Registration").Clear()
            End If
            da.Fill(datasetLocal, "Registration")

            Dim TrackNumberBarCode As Byte() = Nothing
            Dim PatientIDBarCode As Byte() = Nothing

            If status = 0 Then
                ' Status 0 draws the track barcode fresh; any other status reuses the image
                ' already in PictureBoxTrackNumberBarcode.
                DrawBarCode(TrackNumber, PictureBoxLastEntryTrackNumberBarcode, 1, 18)
                TrackNumberBarCode = ConvertImagetoBytes(PictureBoxLastEntryTrackNumberBarcode.Image)
            Else
                TrackNumberBarCode = ConvertImagetoBytes(PictureBoxTrackNumberBarcode.Image)
            End If

            ' The patient barcode is drawn into the same picture box, so the track barcode bytes
            ' must be taken before this call overwrites the image.
            DrawBarCode(TextBoxPatientId.Text, PictureBoxLastEntryTrackNumberBarcode, 1, 18)
            PatientIDBarCode = ConvertImagetoBytes(PictureBoxLastEntryTrackNumberBarcode.Image)


            For i As Integer = 0 To datasetLocal.Tables("Registration").Rows.Count - 1
                ' Each slip row gets the same two images in its barcode columns so the report can
                ' print them.
                datasetLocal.Tables("Registration").Rows(i)("TrackNumberBarCode") = TrackNumberBarCode
                datasetLocal.Tables("Registration").Rows(i)("PatientIDBarCode") = PatientIDBarCode

            Next

            TrackNumberBarCode = Nothing
            PatientIDBarCode = Nothing

        Catch ex As OleDbException
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try

        Try
            Dim ReportName As String = "CrystalReportPMSAppointmentSlipSingle.rpt"

            Dim rptH As New ReportDocument
            rptH.Load(ResourcePath + "\Reports\" + ReportName)
            ' The single slip is loaded first. With double receipt checked, the second Load
            ' replaces it with the two-copy layout.
            If CheckBoxDoubleReceipt.Checked Then
                rptH.Load(ResourcePath + "\Reports\CrystalReportPMSAppointmentSlip.rpt")
            End If

            rptH.SetDataSource(datasetLocal.Tables("Registration"))
            rptH.SetParameterValue("Pad", CheckBoxPad.Checked)
            rptH.SetParameterValue("UserName", UserName)


            ' Printing and on-screen viewing are independent: both, one or neither can happen.
            If CheckBoxMoneyReceiptPrint.Checked Then
                ReportByRegularPrinter(rptH, ComboBoxCopies.Text)
            End If


            If CheckBoxShowReport.Checked Then
                Dim frmR As New Report
                frmR.CrystalReportViewer1.ReportSource = rptH
                frmR.WindowState = FormWindowState.Maximized
                frmR.MdiParent = Me.MdiParent
                frmR.Show()
            End If
            If Not IsNothing(rptH) Then
                rptH = Nothing
            End If

            datasetLocal.Tables("Registration").Clear()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Marks every test job ('T') of the current track in RegistrationItems as sample-collected
    ''' with the server time. It sets only the text and type of the shared cmd, so cmd must already
    ''' exist and be bound to Conn.
    ''' </summary>
    Private Sub SampleCollectionEntry()
        Try
            SqlText = "Update RegistrationItems set SampleCollection = '1', SampleCollectionDateTime=getdate() where TrackNumber='" + TextBoxTrackNumber.Text.Replace("'", "''") + "' and JobType='T';"
            cmd.CommandType = CommandType.Text
            cmd.CommandText = SqlText
            Conn.Open()
            cmdresults = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Sample Collection Entry")
            Conn.Close()
        End Try
        Conn.Close()
    End Sub

    Private Sub DtpParticularsDate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Copies the picker's value into the grid cell being edited each time its text changes;
        ' sender is late-bound.
        DataGridView2.CurrentCell.Value = (sender.value)
    End Sub

    ''' <summary>
    ''' When an AppointmentDate cell is edited with a DateTimePicker, the editor shows dd/MM/yyyy
    ''' and starts at the cell's date, or today if the cell holds no date.
    ''' </summary>
    Private Sub DataGridView2_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridView2.EditingControlShowing
        If DataGridView2.CurrentCell.ColumnIndex = DataGridView2.Columns("AppointmentDate").Index AndAlso TypeOf e.Control Is DateTimePicker Then
            Dim dtp As DateTimePicker = CType(e.Control, DateTimePicker)
            dtp.Format = DateTimePickerFormat.Custom
            dtp.CustomFormat = "dd/MM/yyyy"
            dtp.Text = IIf(IsDate(DataGridView2.CurrentCell.Value), DataGridView2.CurrentCell.Value, Now.Date)
            ' The grid reuses its editing control, so the handler is removed before being added
            ' again; otherwise each edit would attach one more subscription.
            RemoveHandler dtp.TextChanged, AddressOf DtpParticularsDate_TextChanged
            AddHandler dtp.TextChanged, AddressOf DtpParticularsDate_TextChanged
        End If

    End Sub


    Private Sub Appointment_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' ComboBoxConsultency_SelectedIndexChanged exits while formStatus is 0, so selection
        ' changes during form loading are ignored until the form is shown.
        formStatus = 1
        ComboBoxCareOf.Refresh()

        TextBoxPatientName.Focus()
    End Sub

    Private Sub DataGridView2_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellClick

        ' A row-header click (column -1) ends editing and switches to keystroke or F2 editing. A
        ' cell click switches to edit-on-enter and starts editing at once.
        If e.ColumnIndex = -1 Then
            DataGridView2.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
            DataGridView2.EndEdit()
        Else
            If DataGridView2.EditMode <> DataGridViewEditMode.EditOnEnter Then
                DataGridView2.EditMode = DataGridViewEditMode.EditOnEnter
                DataGridView2.BeginEdit(False)
            End If
        End If
        DataGridView2.CurrentRow.Selected = True

    End Sub

    Private Sub ComboBoxDescription_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxConsultency.LostFocus
        ' FindString does a case-insensitive prefix match, so text that begins no item is cleared
        ' when focus leaves.
        If ComboBoxConsultency.FindString(ComboBoxConsultency.Text) < 0 Then
            ComboBoxConsultency.Text = ""
        End If
    End Sub

    Private Sub ComboBoxConsultency_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxConsultency.SelectedIndexChanged
        If ComboBoxConsultency.SelectedValue Is Nothing Or ComboBoxConsultency.Text = "" Then Exit Sub
        If ComboBoxConsultency.SelectedIndex < 0 Then Exit Sub
        ' While a DataSource is being bound, SelectedValue can be a DataRowView; such events are
        ' skipped.
        If ComboBoxConsultency.SelectedValue.ToString = "System.Data.DataRowView" Then Exit Sub
        ' The old room text is captured before the formStatus check and before the room box is
        ' cleared below.
        Dim OldRoomNumber As String = TextBoxRoomNumber.Text
        If formStatus = 0 Then Exit Sub
        Dim DoctorCode As String = ""
        Dim DoctorName As String = ""

        Try
            TextBoxRoomNumber.Text = ""
            DataGridView2.Rows.Clear()
            ' The doctor row is found by the whole combo text, so Doctor_Name in
            ' DoctorSetupConsultancy holds the text including the fee part.
            Dim DoctorInfo As DataRow() = datasetLocal.Tables("DoctorSetupConsultancy").Select("Doctor_Name = '" + ComboBoxConsultency.Text.Replace("'", "''") + "'")
            ' The doctor name is the text before " # Charge: ": "ABC # Charge: 500" gives "ABC".
            DoctorName = Mid(ComboBoxConsultency.Text, 1, InStr(ComboBoxConsultency.Text, " # Charge: ") - 1)
            TextBoxAmount.Text = DoctorInfo(0)("Doctor_Fee")
            ComboBoxDepartment.Text = DoctorInfo(0)("Doctor_Department")

            DoctorCode = DoctorInfo(0)("Doctor_Code")
            LabelMaxTestPerDay.Text = DoctorInfo(0)("AppointmentMaxLimitPerDay")
            If DoctorInfo(0)("DoctorRoomNo") <> "" Then
                ' The previous room text is kept, this doctor's room is removed as a whole entry
                ' from it, and the room is appended once at the end. Reselecting the doctor with
                ' room "A1" over "A1" still gives "A1"; room "1" over "12" gives "12 1".
                TextBoxRoomNumber.Text = CStr((" " & OldRoomNumber & " ").Replace(" " & DoctorInfo(0)("DoctorRoomNo") & " ", " ").Trim + " " & DoctorInfo(0)("DoctorRoomNo")).Trim
            End If


            TestAvailableDays = ""
            If Not IsDBNull(DoctorInfo(0)("ServiceAvailableDays")) Then TestAvailableDays = DoctorInfo(0)("ServiceAvailableDays")
            LabelTestDays.Text = ""
            If TestAvailableDays <> "" Then
                Dim xLen As Integer = Len(TestAvailableDays)
                Dim xDay As String
                For xDayNo As Integer = 1 To xLen
                    xDay = Mid(TestAvailableDays, xDayNo, 1)
                    If xDay = "1" Then LabelTestDays.Text = LabelTestDays.Text + ", Sunday"
                    If xDay = "2" Then LabelTestDays.Text = LabelTestDays.Text + ", Monday"
                    If xDay = "3" Then LabelTestDays.Text = LabelTestDays.Text + ", Tuesday"
                    If xDay = "4" Then LabelTestDays.Text = LabelTestDays.Text + ", Wednesday"
                    If xDay = "5" Then LabelTestDays.Text = LabelTestDays.Text + ", Thursday"
                    If xDay = "6" Then LabelTestDays.Text = LabelTestDays.Text + ", Friday"
                    If xDay = "7" Then LabelTestDays.Text = LabelTestDays.Text + ", Saturday"
                Next
                If LabelTestDays.Text <> "" Then LabelTestDays.Text = Trim(Mid(LabelTestDays.Text, 2))
            End If

            IncludeConsultencyInList(DoctorName, DoctorCode)

            ' With a health card type shown, the consultancy type list is not loaded.
            If LabelHealthCardType.Text <> "" Then Exit Sub

            ' On a form titled "Outdoor Ticket", focus goes straight to the save button and no
            ' consultancy type is chosen.
            If Me.Text = "Outdoor Ticket" Then
                ButtonAddNew.Focus()
                Exit Sub
            End If

            ' The union adds a blank first entry with DurationInDays -1. Ascending order keeps it
            ' first and sorts the real types by duration, so combo item i matches table row i,
            ' which the loop below relies on.
            SqlText = "SELECT '' as ConsultancyTypeWithFee, -1 as DurationInDays union  SELECT [ConsultancyType] + ' # ' + cast(DurationInDays as varchar(10)) + ' # ' + cast([ConsultancyFees] as varchar(10)) as ConsultancyTypeWithFee, DurationInDays FROM [DoctorConsultancyFees] Where [ConsultancyStatus]='1' and DoctorCode='" + Replace(DoctorCode, "'", "''") + "' order by DurationInDays"

            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If datasetLocal.Tables("DoctorConsultancytypeandFee") IsNot Nothing Then
                datasetLocal.Tables("DoctorConsultancytypeandFee").Clear()
            End If
            da.Fill(datasetLocal, "DoctorConsultancytypeandFee")
            PopulateComboV2(ComboBoxConsultancyTypeWithFee, datasetLocal.Tables("DoctorConsultancytypeandFee"), "ConsultancyTypeWithFee", "ConsultancyTypeWithFee")
            ' Fewer than two items means only the blank entry, so the doctor has no active
            ' consultancy types.
            If ComboBoxConsultancyTypeWithFee.Items.Count < 2 Then Exit Sub

            ' Reads this doctor's appointment date from the patient's latest registration, found
            ' by the highest TrackNumber in Registration.
            Dim PreviousAppointmentDateStr As String = GetSingleData("RegistrationItems", "AppointmentDate", "select AppointmentDate from RegistrationItems Where JobType='C' and Description='" + Replace(DoctorCode, "'", "''") + "' and TrackNumber=(select Max(TrackNumber) from Registration Where PatientID='" + TextBoxPatientId.Text.Replace("'", "''") + "')")

            If PreviousAppointmentDateStr = "" Then
                LabelDuration.Text = ""
            Else
                ' The loop picks the first, and so shortest, type whose duration covers the days
                ' since that visit. With durations 7 and 30 and 10 days elapsed, it selects the
                ' 30-day type; if every duration is shorter, nothing is selected.
                LabelDuration.Text = CStr(DateDiff(DateInterval.Day, CDate(PreviousAppointmentDateStr), Now.Date))
                For maxRows As Integer = 1 To ComboBoxConsultancyTypeWithFee.Items.Count - 1
                    If Val(LabelDuration.Text) <= Val(datasetLocal.Tables("DoctorConsultancytypeandFee").Rows(maxRows)("DurationInDays")) Then
                        ComboBoxConsultancyTypeWithFee.SelectedIndex = maxRows
                        Exit Sub
                    End If
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub


    Private Sub TextBoxLastTrackNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxLastTrackNumber.TextChanged
        ' Only a 9-character track number triggers the barcode and lookups. Shorter text, such as
        ' during typing or after clearing, does nothing.
        If Len(TextBoxLastTrackNumber.Text) = 9 Then
            DrawBarCode(TextBoxLastTrackNumber.Text, PictureBoxLastEntryTrackNumberBarcode, 1, 18)
            TextBoxTrackNumber.Text = TextBoxLastTrackNumber.Text

            ' The patient ID comes from RegistrationEvening for this track number.
            TextBoxPatientId.Text = GetSingleData("RegistrationEvening", "PatientID", "Select top 1 PatientID from RegistrationEvening Where TrackNumber='" + TextBoxLastTrackNumber.Text.Replace("'", "''") + "'")

            ' AdmissionTrack is set only when the track has an accommodation allocation; otherwise
            ' its previous value is kept.
            If GetSingleData("AccommodationAllocation", "TrackNumber", "select TrackNumber from AccommodationAllocation Where TrackNumber='" + TextBoxTrackNumber.Text.Replace("'", "''") + "'") <> "" Then AdmissionTrack = TextBoxTrackNumber.Text


        End If

    End Sub


End Class
