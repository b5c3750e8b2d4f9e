Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Data.OleDb
Imports System.Data.DataRowView
Imports System.Runtime.InteropServices.Marshal
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting
Imports ClassLibraryMicrosoftVisualStudio
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class PMS_AppointmentSinglePage
    Inherits System.Windows.Forms.Form

    Private Sub SaveRecord()
        ButtonAddNew.Enabled = False
        Call RegisterMicrosoftVisualStudio.SingleQuoteReplace(Me)
        If NotValidData() Then
            ButtonAddNew.Enabled = True
        Else
            Dim LastTrackNumber As String = ""
            Dim TrackNumber As String = ""
            Dim ServiceSetupCode As String = ""
            Dim PackageCharge As Double = 0
            ' RegistrationType stays "D" unless the tests combo is hidden. In that case the
            ' registration is sent as "C" through the @RegistrationType argument.
            Dim RegistrationType As String = "D"
            If ComboBoxTests.Visible = False Then
                RegistrationType = "C"
            End If
            ' Package entries read "Code # Charge: amount". For example, "P01 # Charge: 1500"
            ' gives ServiceSetupCode "P01" and PackageCharge 1500, and both go to
            ' InsertRegistration with the registration.
            If ComboBoxPackages.Text.Trim <> "" Then
                ServiceSetupCode = ComboBoxPackages.Text.Split("#")(0).Trim
                PackageCharge = Val(ComboBoxPackages.Text.Split("#")(1).Replace("Charge:", "").Trim)
            End If
            ' The status is looked up by the care-of name as typed. For a "Special" care-of, the
            ' registration is saved with no discount and no payment: every service-type row and
            ' both header boxes are set to zero before the insert text below is built, so the
            ' zeros are what get written.
            Dim Condition As String = GetSingleData("CareOfSetup", "CAREOF_STATUS", "select CAREOF_STATUS from CareOfSetup Where CAREOf_NAME='" & ComboBoxCareOf.Text & "'")
            If Condition = "Special" Then
                For i = 0 To DataGridViewServiceTypeBill.Rows.Count - 1
                    DataGridViewServiceTypeBill.Item("Discount", i).Value = 0
                    DataGridViewServiceTypeBill.Item("Payment", i).Value = 0
                Next
                TextBoxDiscountAmount.Text = 0
                TextBoxReceivedAmount.Text = 0
            End If
            Try
                Dim ItemSql As String = ""
                ' Each item row must have both a job type and a service code. The first row
                ' missing either stops the save before anything reaches the database, and the
                ' button is enabled again.
                For i = 0 To DataGridViewItemBill.RowCount - 1
                    If Trim(DataGridViewItemBill.Item("Jobtype", i).Value) = "" Or Trim(DataGridViewItemBill.Item("ServiceCode", i).Value) = "" Then
                        MessageBox.Show("Please add a job", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ButtonAddNew.Enabled = True
                        Exit Sub
                    End If


                    ' Each row is appended as ", (...)" with every quote doubled, because the
                    ' whole statement is later passed as one N'...' text argument to
                    ' InsertRegistration. The track number does not exist yet, so the rows carry
                    ' the literal text @TrackNumber in its place. A job type of "Test" is stored
                    ' as T and any other as C. SampleCollection and ReportGeneration start as '0'.
                    ItemSql = ItemSql & ",  (''@TrackNumber'',''" & IIf(DataGridViewItemBill.Item("Jobtype", i).Value = "Test", "T", "C") & "'',''" & DataGridViewItemBill.Item("ServiceCode", i).Value & "''," & DataGridViewItemBill.Item("Amount", i).Value & "," & Val(DataGridViewItemBill.Item("ItemDiscountAmount", i).Value) & ",''" & CDate(DataGridViewItemBill.Item("AppointmentDate", i).Value) & "'',''" & DataGridViewItemBill.Item("AppointmentTime", i).Value & "'',''0'',''0'',''" & DataGridViewItemBill.Item("ItemNote", i).Value & "'')"
                Next
                ' Mid(ItemSql, 2) drops only the leading comma of the first row, so ", (a), (b)"
                ' becomes " (a), (b)" after VALUES.
                ItemSql = " INSERT INTO RegistrationItems ([TrackNumber],[JobType],[Description],[Amount],[ItemDiscountAmount],[AppointmentDate],[AppointmentTime],[SampleCollection],[ReportGeneration],[ItemNote]) VALUES " & Mid(ItemSql, 2)

                Dim ServiceTypeBillSql As String
                ServiceTypeBillSql = ""
                For i = 0 To DataGridViewServiceTypeBill.Rows.Count - 1
                    ' Only service types with a bill above zero get a payment row. Rows are joined
                    ' the same way as the items, with @EntryOn written as literal text for both
                    ' date columns.
                    If Val(DataGridViewServiceTypeBill.Item("Bill", i).Value) > 0 Then
                        ServiceTypeBillSql = ServiceTypeBillSql & ", (''@TrackNumber'',''" & DataGridViewServiceTypeBill.Item("ServiceType", i).Value & "''," & DataGridViewServiceTypeBill.Item("ServiceQuantity", i).Value & "," & Val(DataGridViewServiceTypeBill.Item("Bill", i).Value) & "," & Val(DataGridViewServiceTypeBill.Item("Discount", i).Value) & "," & Val(DataGridViewServiceTypeBill.Item("Payment", i).Value) & ",''@EntryOn'',''@EntryOn'',''" & UserName & "'',''" & TextBoxCareOfCode.Text & "'',''" & ComboBoxPaymentType.Text & "'')"
                    End If
                Next
                ' When no service type has a bill, the text stays empty and an empty string goes
                ' to the procedure in its place.
                If ServiceTypeBillSql <> "" Then
                    ServiceTypeBillSql = " INSERT INTO [RegistrationPaymentOnServiceType] ([TrackNumber],[ServiceType],[ServiceQuantity],[Bill],[Discount],[Payment],[PaymentOn],[EntryOn],[EntryBy],[CareOf],[PaymentType]) VALUES " & Mid(ServiceTypeBillSql, 2)
                End If

                Dim AnswerSave As New DialogResult
                ' The question is asked only after every row has been checked and both statements
                ' built. Answering No therefore leaves nothing written and the button enabled.
                AnswerSave = MessageBox.Show("Do you want to Save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If AnswerSave = DialogResult.No Then
                    ButtonAddNew.Enabled = True
                    Exit Sub
                End If


                Dim CareOfCode As String = ""
                Dim MarketingByCode As String = ""
                ' The codes come from the cached CAREOF and NETMARKETINGLIST tables by exact name.
                ' A hidden combo sends an empty code. A name not found makes the (0) index throw,
                ' and the outer Catch shows the message.
                If ComboBoxCareOf.Visible Then
                    CareOfCode = datasetLocal.Tables("CAREOF").Select("CAREOF_NAME='" & ComboBoxCareOf.Text & "'")(0).Item("CAREOF_CODE")
                Else
                    CareOfCode = ""
                End If
                If ComboBoxMarketingBy.Visible Then
                    MarketingByCode = datasetLocal.Tables("NETMARKETINGLIST").Select("MARKETING_NAME='" & ComboBoxMarketingBy.Text & "'")(0).Item("MARKETING_CODE")
                Else
                    MarketingByCode = ""
                End If
                ' A patient already on file is sent by ID, with the admission track added. The
                ' amount received is capped at the total bill, so 1200 received on a bill of 1000
                ' is sent as 1000. The age is packed as YYYMMDD: 5 years, 3 months and 0 days give
                ' "0050300". A health card type, when shown, is appended to the discount-for text
                ' after " #".
                If existingPatientid <> "" Then
                    SqlText = "Exec InsertRegistration '" & TextBoxPatientId.Text & "','" & UserName & "'," & TextBoxTotalRegistrationCharge.Text & "," & IIf(Val(TextBoxReceivedAmount.Text) < Val(TextBoxTotalBill.Text), Val(TextBoxReceivedAmount.Text), Val(TextBoxTotalBill.Text)) & ",'" & ReferredBy & "', " & Val(TextBoxDiscountAmount.Text) & " ,'" & CareOfCode & "','" & CheckBoxHealhCardValid.Checked & "','" & ComboBoxDiscountFor.Text & " " & IIf(LabelHealthCardType.Text.Trim = "", "", "#" & LabelHealthCardType.Text) & "',N'" & ItemSql & "',N'" & ServiceTypeBillSql & "','" & CheckBoxRFDiscountBoth.Checked & "','" & Microsoft.VisualBasic.Right("000" & ComboBoxPatientAgeYear.Text.Trim, 3) & Microsoft.VisualBasic.Right("00" & ComboBoxPatientAgeMonth.Text.Trim, 2) & Microsoft.VisualBasic.Right("00" & ComboBoxPatientAgeDay.Text.Trim, 2) & "','" & ServiceSetupCode & "','" & PackageCharge & "','" & MarketingByCode & "', @AdmissionTrackNumber='" & AdmissionTrack & "', @NID='" & TextBoxNID.Text & "', @ReportDeliveryDateTime='" & CDate(DateTimePickerReportDeliveryDate.Value.Date & " " & DateTimePickerReportDeliveryTime.Value.ToShortTimeString) & "', @Ward='" & TextBoxWard.Text & "',@Bed='" & TextBoxBed.Text & "',@Cabin='" & TextBoxCabin.Text & "',@PatientBloodGroup='" & ComboBoxPatientBloodGroup.Text & "',@Department='" & ComboBoxDepartment.Text & "',@PatientType='" & ComboBoxPatientType.Text & "',@PatientCategory='" & ComboBoxPatientCategory.Text & "',@PaymentType='" & ComboBoxPaymentType.Text & "',@PaymentDetails='" & TextBoxPaymentDetails.Text & "',@TransactionID='" & TextBoxTransactionID.Text & "',@RegistrationType='" & RegistrationType & "',@RoomNo='" & TextBoxRoomNumber.Text & "';"
                Else
                    ' A new patient has no stored birth date, so one is derived from the server's
                    ' current date. The age's years are taken off first, then its months, then its
                    ' days, and the result is sent with the other patient details. Only the
                    ' station part before the comma of the police-station text is sent.
                    Dim BirthDateLocal As Date = GetSingleData("AdminPage", "CurrentDate", "Select getdate() as CurrentDate from AdminPage")
                    BirthDateLocal = DateAdd(DateInterval.Year, Val(ComboBoxPatientAgeYear.Text) * -1, BirthDateLocal)
                    BirthDateLocal = DateAdd(DateInterval.Month, Val(ComboBoxPatientAgeMonth.Text) * -1, BirthDateLocal)
                    BirthDateLocal = DateAdd(DateInterval.Day, Val(ComboBoxPatientAgeDay.Text) * -1, BirthDateLocal)
                    SqlText = "Exec InsertRegistration '','" & UserName & "'," & TextBoxTotalRegistrationCharge.Text & "," & IIf(Val(TextBoxReceivedAmount.Text) < Val(TextBoxTotalBill.Text), Val(TextBoxReceivedAmount.Text), Val(TextBoxTotalBill.Text)) & ",'" & ReferredBy & "', " & Val(TextBoxDiscountAmount.Text) & " ,'" & CareOfCode & "','" & CheckBoxHealhCardValid.Checked & "','" & ComboBoxDiscountFor.Text & "',N'" & ItemSql & "',N'" & ServiceTypeBillSql & "','" & CheckBoxRFDiscountBoth.Checked & "','" & Microsoft.VisualBasic.Right("000" & ComboBoxPatientAgeYear.Text.Trim, 3) & Microsoft.VisualBasic.Right("00" & ComboBoxPatientAgeMonth.Text.Trim, 2) & Microsoft.VisualBasic.Right("00" & ComboBoxPatientAgeDay.Text.Trim, 2) & "','" & ServiceSetupCode & "','" & PackageCharge & "','" & MarketingByCode & "',N'" & TextBoxPatientName.Text & "','" & TextBoxPatientAddress.Text & "','" & TextBoxHealthCard.Text & "','" & ComboBoxDistrict.Text.Trim & "','" & TextBoxMobile.Text & "','" & ComboBoxSex.Text & "','" & BirthDateLocal & "','" & ComboBoxPoliceStation.Text.Split(",")(0).Trim & "','" & TextBoxFather.Text & "','" & TextBoxSpouse.Text & "','" & TextBoxPatientEmail.Text & "',@NID='" & TextBoxNID.Text & "',@ReportDeliveryDateTime='" & CDate(DateTimePickerReportDeliveryDate.Value.Date & " " & DateTimePickerReportDeliveryTime.Value.ToShortTimeString) & "',@Ward='" & TextBoxWard.Text & "',@Bed='" & TextBoxBed.Text & "',@Cabin='" & TextBoxCabin.Text & "',@PatientBloodGroup='" & ComboBoxPatientBloodGroup.Text & "',@PatientUnion='" & ComboBoxPatientUnion.Text & "',@Department='" & ComboBoxDepartment.Text & "',@PatientType='" & ComboBoxPatientType.Text & "',@PatientCategory='" & ComboBoxPatientCategory.Text & "',@PaymentType='" & ComboBoxPaymentType.Text & "',@PaymentDetails='" & TextBoxPaymentDetails.Text & "',@TransactionID='" & TextBoxTransactionID.Text & "',@RegistrationType='" & RegistrationType & "',@RoomNo='" & TextBoxRoomNumber.Text & "';"
                    BirthDateLocal = Nothing
                End If

                ' The procedure runs through a Fill. The first column of its first returned row is
                ' taken as the new track number. With no row returned, LastTrackNumber stays ""
                ' and the form closes below.
                cmd = New OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd
                If datasetLocal.Tables("TrackNumber") Is Nothing = False Then datasetLocal.Tables("TrackNumber").Clear()
                da.Fill(datasetLocal, "TrackNumber")
                If datasetLocal.Tables("TrackNumber").Rows.Count > 0 Then LastTrackNumber = datasetLocal.Tables("TrackNumber").Rows(0).Item(0)
                AutoCompletePatient.Add(TextBoxPatientName.Text)
                ' A result shorter than seven characters is not treated as a track number, and the
                ' form closes without resetting.
                If Len(LastTrackNumber) < 7 Then
                    Me.Close()
                Else
                    TextBoxLastTrackNumber.Text = LastTrackNumber
                    ' ClearAll does not touch TextBoxTrackNumber, so the doctor pad and
                    ' pre-prescription calls below still receive the new number.
                    TextBoxTrackNumber.Text = LastTrackNumber
                    TextBoxTrackNumber.SelectAll()
                    For i = 0 To DataGridViewItemBill.RowCount - 1
                        ' Where an item's RD cell differs from its RDO cell, the service's
                        ' ReportAfterDays is updated to RD. The same command then reloads the
                        ' service list with increased fees. With a percent increase, PlusValue is
                        ' 1 + percent × 0.01, so 10 gives 1.1 and a fee of 500 becomes 550. The
                        ' title keeps the base fee after " # Charge: ".
                        If Val(DataGridViewItemBill.Item("RDO", i).Value) <> Val(DataGridViewItemBill.Item("RD", i).Value) Then
                            Dim PlusValue As Double = 0
                            PlusValue = 1 + (Val(ComboBoxServiceIncreasePercent.Text) * 0.01)
                            SqlText = "Update ServiceSetup Set ReportAfterDays='" & Val(DataGridViewItemBill.Item("RD", i).Value) & "' Where ServiceCode=?; select '' as ServiceCode,'' as ServiceType, '' as ServiceTitle, 0 as ServiceFee, '' as ServiceAvailableDays, 0 as ServiceMaxLimitPerDay, '' as ServiceRoom, 1 as ReportAfterDays Union select ServiceCode,ServiceType, ServiceTitle + ' # Charge: ' + cast(ServiceFee as varchar(15)),Round(ServiceFee*" & PlusValue & ",0) as ServiceFee, ServiceAvailableDays, ServiceMaxLimitPerDay, ServiceRoom, coalesce(ReportAfterDays,1) as ReportAfterDays from ServiceSetup where ServiceStatus=1"
                            ' With increase type "Tk", the number is added as a flat amount
                            ' instead, so a fee of 500 with 10 becomes 510.
                            If ComboBoxChargeIncreaseType.Text.Trim = "Tk" Then
                                SqlText = "Update ServiceSetup Set ReportAfterDays='" & Val(DataGridViewItemBill.Item("RD", i).Value) & "' Where ServiceCode=?; select '' as ServiceCode,'' as ServiceType, '' as ServiceTitle, 0 as ServiceFee, '' as ServiceAvailableDays, 0 as ServiceMaxLimitPerDay, '' as ServiceRoom, 1 as ReportAfterDays Union select ServiceCode,ServiceType, ServiceTitle + ' # Charge: ' + cast(ServiceFee as varchar(15)),Round(ServiceFee+" & Val(ComboBoxServiceIncreasePercent.Text) & ",0) as ServiceFee, ServiceAvailableDays, ServiceMaxLimitPerDay, ServiceRoom, coalesce(ReportAfterDays,1) as ReportAfterDays from ServiceSetup where ServiceStatus=1"
                            End If
                            cmd = New OleDbCommand(SqlText, Conn)
                            ' OleDb binds parameters by position, so this value fills the single ?
                            ' in the update. The name given is not used for binding.
                            cmd.Parameters.AddWithValue("@ServiceCode", CStr(DataGridViewItemBill.Item("ServiceCode", i).Value))
                            da.SelectCommand = cmd
                            ' The union's leading row of blanks puts an empty first entry in the
                            ' tests combo.
                            If datasetLocal.Tables("NETSERVICELIST") Is Nothing = False Then datasetLocal.Tables("NETSERVICELIST").Clear()
                            da.Fill(datasetLocal, "NETSERVICELIST")
                            If datasetLocal.Tables("NETSERVICELIST").Rows.Count > 0 Then
                                Call PopulateComboV2(ComboBoxTests, datasetLocal.Tables("NETSERVICELIST"), "ServiceTitle", "ServiceCode")
                            End If
                        End If
                    Next
                    ' The B2B link is written only now, because it needs the track number just
                    ' returned.
                    If CheckBoxB2B.Checked And ComboBoxB2BOrganization.Text <> "" Then Call InsertB2B(LastTrackNumber, ComboBoxB2BOrganization.Text)
                    ' Unticking also clears the organisation combo through its CheckedChanged
                    ' handler.
                    CheckBoxB2B.Checked = False
                    ClearAll()
                    ' The slip prints from LastTrackNumber, which is a local variable and survives
                    ' ClearAll.
                    If CheckBoxPrintOnAddNew.Checked Then
                        Call PrintTrackRecord(LastTrackNumber, 0)
                    End If
                    If CheckBoxDoctorPad.Checked Then
                        ShowDoctorPad(TextBoxTrackNumber.Text)
                    End If
                    If CheckBoxPrePrescription.Checked Then
                        ShowPrePrescriptionForm(TextBoxTrackNumber.Text)
                    End If
                    ' The money receipt is printed or shown only when neither the doctor pad nor
                    ' the pre-prescription is ticked. Its options all come from the form's check
                    ' boxes and the copies combo.
                    If CheckBoxDoctorPad.Checked = False And CheckBoxPrePrescription.Checked = False Then
                        PrintMoneyReceipt(Me, LastTrackNumber, 0, "Money Receipt", False, TextBoxRoomNumber.Text, CheckBoxDoubleReceipt.Checked, CheckBoxPad.Checked, CheckBoxHideReferby.Checked, CheckBoxMoneyReceiptPrint.Checked, CheckBoxShowReport.Checked, CheckBoxReportDelivery.Checked, CInt(Val(ComboBoxCopies.Text)))
                    End If
                    ' The room number is cleared only after the receipt has used it, because
                    ' ClearAll leaves this box untouched.
                    TextBoxRoomNumber.Text = ""

                    LastTrackNumber = Nothing
                    TrackNumber = Nothing
                    ButtonAddNew.Enabled = True
                    SetCurrentDate()
                    ' A registration made under an admission track, with UserAccessFrom "I",
                    ' closes the form once saved.
                    If AdmissionTrack <> "" And UserAccessFrom = "I" Then
                        Me.Close()
                    End If
                    TextBoxDoctorCode.Text = DefaultReferedByCode
                    If CheckBoxPatientPhone.Checked = True Then
                        TextBoxMobile.Focus()
                    Else
                        TextBoxPatientName.Focus()
                    End If
                    ' After the reset, the district returns to the row marked SetDefault and the
                    ' payment type returns to Cash.
                    ComboBoxDistrict.Text = GetSingleData("BangladeshLocationsThana", "District", "select top 1 District from BangladeshLocationsThana Where SetDefault=1")
                    ComboBoxPaymentType.Text = "Cash"
                    TextBoxTransactionID.Text = ""
                    TextBoxPaymentDetails.Text = ""
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                ButtonAddNew.Enabled = True
                ' The connection is closed here so that a failure in the middle of a call does not
                ' leave it open for the next attempt.
                Conn.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Resets the patient, billing and selection fields for the next registration. It leaves the
    ''' track number, the room number and the age in years as they are. The month and day ages go
    ''' back to their first item.
    ''' </summary>
    Private Sub ClearAll()
        ComboBoxPatientType.Text = "New"
        ComboBoxPatientCategory.Text = ""
        DataGridViewServiceTypeBill.Rows.Clear()
        DataGridViewItemBill.Rows.Clear()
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
        ' The district is emptied and then set to the default row's district from
        ' BangladeshLocationsThana.
        ComboBoxDistrict.Text = ""
        ComboBoxPoliceStation.Text = ""
        ComboBoxPatientUnion.Text = ""
        ComboBoxTests.Text = ""
        ComboBoxPackages.Text = ""
        ComboBoxConsultency.Text = ""
        ComboBoxDistrict.Text = GetSingleData("BangladeshLocationsThana", "District", "select top 1 District from BangladeshLocationsThana Where SetDefault=1")
        TextBoxServiceCode.Text = ""
        TextBoxConsultantCode.Text = ""
    End Sub

    ''' <summary>
    ''' Links a track number to a B2B organisation. The Fill runs the insert with positional
    ''' parameters, in the order TrackNumber, then B2BClient. Nothing is written while the
    ''' organisation combo is empty.
    ''' </summary>
    Private Sub InsertB2B(TrackNo As String, B2BClient As String)
        If ComboBoxB2BOrganization.Text <> "" Then
            SqlText = "INSERT INTO [PatientB2BTrackNumber] ([TrackNumber],[B2BClient]) VALUES (?,?)"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@TrackNumber", TrackNo)
            cmd.Parameters.AddWithValue("@B2BClient", B2BClient)
            da.SelectCommand = cmd
            If ds.Tables("B2BClientInsert") IsNot Nothing Then ds.Tables("B2BClientInsert").Clear()
            da.Fill(ds, "B2BClientInsert")
        End If
    End Sub

    ''' <summary>
    ''' Fills the appointment slip for a track, adds the track and patient barcodes as image bytes
    ''' to every row, and then prints it, shows it, or both.
    ''' </summary>
    Private Sub PrintTrackRecord(TrackNumber As String, status As Integer)
        SqlText = "exec spPatientRegistrationAppointmentSlip ?"
        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@TrackNumber", TrackNumber)
            da.SelectCommand = cmd
            datasetLocal.EnforceConstraints = False
            If datasetLocal.Tables("Registration") IsNot Nothing Then datasetLocal.Tables("Registration").Clear()
            da.Fill(datasetLocal, "Registration")
            Dim TrackNumberBarCode As Byte() = Nothing
            Dim PatientIDBarCode As Byte() = Nothing
            ' With status 0, a fresh barcode is drawn for the given track. Any other status reuses
            ' the image already in PictureBoxTrackNumberBarcode, which PrintMoneyReceipt draws.
            If status = 0 Then
                DrawBarCode(TrackNumber, PictureBoxLastEntryTrackNumberBarcode, 1, 18)
                TrackNumberBarCode = ConvertImagetoBytes(PictureBoxLastEntryTrackNumberBarcode.Image)
            Else
                TrackNumberBarCode = ConvertImagetoBytes(PictureBoxTrackNumberBarcode.Image)
            End If
            ' The same picture box is redrawn with the patient ID. For that reason, the track
            ' barcode's bytes must be taken before this line.
            DrawBarCode(TextBoxPatientId.Text, PictureBoxLastEntryTrackNumberBarcode, 1, 18)
            PatientIDBarCode = ConvertImagetoBytes(PictureBoxLastEntryTrackNumberBarcode.Image)
            For i As Integer = 0 To datasetLocal.Tables("Registration").Rows.Count - 1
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
            Dim rptH As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' When double receipt is ticked, the two-copy layout is loaded over the single one.
            rptH.Load(ResourcePath + "\Reports\" + ReportName)
            If CheckBoxDoubleReceipt.Checked Then
                rptH.Load(ResourcePath + "\Reports\CrystalReportPMSAppointmentSlip.rpt")
            End If
            rptH.SetDataSource(datasetLocal.Tables("Registration"))
            rptH.SetParameterValue("Pad", CheckBoxPad.Checked)
            rptH.SetParameterValue("UserName", UserName)
            If CheckBoxMoneyReceiptPrint.Checked Then
                ' The number of copies is passed as the copies combo's text.
                ReportByRegularPrinter(rptH, ComboBoxCopies.Text)
            End If
            If CheckBoxShowReport.Checked Then
                Dim frmR As New Report
                frmR.CrystalReportViewer1.ReportSource = rptH
                frmR.WindowState = FormWindowState.Maximized
                frmR.MdiParent = Me.MdiParent
                frmR.Show()
            End If
            ' The table is emptied once the report has been printed or handed to the viewer.
            datasetLocal.Tables("Registration").Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shows or prints the money receipt of a track. Other forms call it too (FilterPathologyReport).
    ''' </summary>
    Sub PrintMoneyReceipt(ByRef frm As Form, ByVal TrackNumber As String, ByVal rType As Integer, ByVal Title As String, ByVal IsDuplicateReport As Boolean, ByVal RoomNumber As String, ByVal DoubleReceipt As Boolean, ByVal PadPrint As Boolean, ByVal HideReferBy As Boolean, ByVal bPrintMoneyReceipt As Boolean, ByVal ShowReport As Boolean, ByVal ShowReportDeliveryTime As Boolean, Optional ByVal PrintCopies As Integer = 0)
        ' Receipt data comes from spPatientRegistrationReport for the track and rType. The track
        ' barcode is drawn into PictureBoxTrackNumberBarcode and copied into every row. The
        ' layout, its parameters and the print and show choices then come from the arguments,
        ' except the POS check box, which is read from this form.
        Me.Cursor = Cursors.WaitCursor
        Dim _ImageData As Byte()
        Try
            SqlText = "exec spPatientRegistrationReport ?, ?"
            cmd = New OleDbCommand(SqlText, Conn)
            ' Concatenating with "" turns a Nothing track number into an empty string before it is
            ' bound.
            cmd.Parameters.AddWithValue("@TrackNumber", "" & TrackNumber)
            cmd.Parameters.AddWithValue("@rType", rType)
            da.SelectCommand = cmd
            datasetLocal.EnforceConstraints = False
            If datasetLocal.Tables("PateintRegistrationReport") IsNot Nothing Then datasetLocal.Tables("PateintRegistrationReport").Clear()
            da.Fill(datasetLocal, "PateintRegistrationReport")
            PictureBoxTrackNumberBarcode.Image = Nothing
            DrawBarCode(TrackNumber, PictureBoxTrackNumberBarcode, 1, 18)
            _ImageData = ConvertImagetoBytes(PictureBoxTrackNumberBarcode.Image)
            For r As Integer = 0 To datasetLocal.Tables("PateintRegistrationReport").Rows.Count - 1
                datasetLocal.Tables("PateintRegistrationReport").Rows(r)("TrackNumberBarCode") = _ImageData
            Next
        Catch exp As OleDbException
            Cursor = Cursors.Default
            MessageBox.Show(exp.Message, "Print Money Receipt First Part")
            Exit Sub
        End Try
        Dim cryRpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        Try
            cryRpt = New CrystalDecisions.CrystalReports.Engine.ReportDocument
            MoneyReceipt = ResourcePath & "\Reports\" & "CrystalReportPMSInvoiceSlip.rpt"
            ' Layout order: single slip, then the two-copy slip when DoubleReceipt is set. The POS
            ' layout below replaces either one when its box is ticked.
            If DoubleReceipt Then MoneyReceipt = ResourcePath & "\Reports\" & "CrystalReportPMSInvoiceSlip2Copy.rpt"
            cryRpt.Load(MoneyReceipt)
            If CheckBoxPOSPrint.Checked Then cryRpt.Load(ResourcePath & "\Reports\" & "CrystalReportPMSInvoiceSlipPOSPrint.rpt")
            cryRpt.SetDataSource(datasetLocal.Tables("PateintRegistrationReport"))
            cryRpt.SetParameterValue("RoomNumber", RoomNumber)
            cryRpt.SetParameterValue("Pad", PadPrint)
            cryRpt.SetParameterValue("SuppressReferBy", HideReferBy)
            cryRpt.SetParameterValue("ReportDeliveryRoom", ReportDeliveryRoom)
            cryRpt.SetParameterValue("ReportDeliveryTimeMessage", GetSingleData("DefaultSettingPMS", "ReportDeliveryTimeMessage", "Select top 1 ReportDeliveryTimeMessage from DefaultSettingPMS"))
            cryRpt.SetParameterValue("UserName", UserName)
            cryRpt.SetParameterValue("Duplicate", IsDuplicateReport)
            cryRpt.SetParameterValue("ShowReportDeliveryTime", ShowReportDeliveryTime)
            If bPrintMoneyReceipt Then ReportByRegularPrinter(cryRpt, PrintCopies)
            If ShowReport Then
                Dim ReportForm As New Report
                ReportForm.CrystalReportViewer1.ReportSource = cryRpt
                ReportForm.CrystalReportViewer1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
                ReportForm.Text = Title
                ' The before-edit and after-edit receipts are shown side by side at full screen
                ' height. rType 1 sits at the left edge, and rType 0 is placed one form width to
                ' its right. Any other title opens maximised inside the MDI parent.
                If Title = "Money Recipt - Before Edit" Or Title = "Money Recipt - After Edit" Then
                    ReportForm.Height = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height
                    ReportForm.StartPosition = FormStartPosition.Manual
                    If rType = 1 Then ReportForm.Location = New Point(0, 0)
                    If rType = 0 Then ReportForm.Location = New Point(ReportForm.Width, 0)
                Else
                    ReportForm.WindowState = FormWindowState.Maximized
                    ReportForm.MdiParent = Me.MdiParent
                End If
                ReportForm.Show()
                ' The viewer now holds the document, so it is not closed here.
                cryRpt = Nothing
            End If
            datasetLocal.Tables("PateintRegistrationReport").Clear()
            ' A document still held here was only printed, not shown, so it is closed and disposed
            ' of.
            If Not IsNothing(cryRpt) Then cryRpt.Close() : cryRpt.Dispose() : cryRpt = Nothing
        Catch ex As Exception
            ' A failure after loading closes and disposes of the document before the message is
            ' shown.
            If Not IsNothing(cryRpt) Then cryRpt.Close() : cryRpt.Dispose()
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message, belnelor)
        End Try
        Cursor = Cursors.Default
    End Sub
End Class
