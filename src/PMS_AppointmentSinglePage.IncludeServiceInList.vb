' Builds the patient bill grid on the appointment form. Picking a test in the combo looks up its
' fee, room, limits and available days. A validator then checks holidays, off days, daily caps and
' the rows already in the grid. Only if it passes is a priced row added, with a health-card or B2B
' discount, followed by a total recalculation and a copy of the row to the projector form. Every
' query reuses the shared SqlText, cmd, da and ds (or datasetLocal) fields, so each call replaces
' the previous command and result table. The Not* validators return True to reject.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Math

Partial Public Class PMS_AppointmentSinglePage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns False only when the first cell of spCheckLicenseSecurity's first row equals 1. Any
    ''' other value falls through with the True preset below. An empty result makes Rows(0) throw,
    ''' and that, like any failed query, also gives True through the catch.
    ''' </summary>
    Private Function AppointmentStop() As Boolean
        Try
            SqlText = "exec spCheckLicenseSecurity"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' Clearing the named table before Fill stops rows of an earlier run from piling up, so
            ' Rows(0) is this run's result; every query in this class follows the same pattern.
            If ds.Tables("LicenseSecurity") IsNot Nothing Then ds.Tables("LicenseSecurity").Clear()
            da.Fill(ds, "LicenseSecurity")
            AppointmentStop = True
            If ds.Tables("LicenseSecurity").Rows(0)(0) = 1 Then
                Return False

            End If
        Catch ex As Exception
            Return True
        End Try

    End Function
    ''' <summary>
    ''' Adds a consultancy row priced from TextBoxAmount once NotValiedSubDataConsultency accepts
    ''' it; a rejection only clears the combo's selection, and any exception is shown in a message
    ''' box rather than raised.
    ''' </summary>
    Private Sub IncludeConsultencyInList(ByVal service As String, ByVal serviceCode As String)
        Try
            SingleQuoteReplace(Me)
            If NotValiedSubDataConsultency(service, serviceCode) Then
                ComboBoxConsultency.SelectedIndex = -1
            Else
                Dim DiscountPercent As Double = 0
                ' The first CardFacility row matching the card type gives the discount percent; no
                ' match leaves it at 0.
                Dim CardFacilityRow() As DataRow = datasetLocal.Tables("CardFacility").Select("HealthCardType = '" & LabelHealthCardType.Text & "' and ServiceType='Consultency'")
                If CardFacilityRow.Length <> 0 Then DiscountPercent = CardFacilityRow(0).Item("DiscountPercent")
                ' On the OPD Registration form a consultancy replaces whatever rows the grid held
                ' before it is added.
                If Text = "OPD Registration" Then DataGridViewItemBill.Rows.Clear()
                Dim s As Integer = DataGridViewItemBill.Rows.Add()
                With DataGridViewItemBill
                    .Rows(s).Cells("Jobtype").Value = "Consultency"
                    .Rows(s).Cells("Description").Value = service
                    .Rows(s).Cells("ServiceCode").Value = serviceCode
                    .Rows(s).Cells("ServiceType1").Value = "Consultency"
                    .Rows(s).Cells("AppointmentDate").Value = DateTimePickerAppointment.Value.Date
                    .Rows(s).Cells("AppointmentTime").Value = DateTimePickerAppointTime.Value.ToShortTimeString
                    .Rows(s).Cells("DiscountPercent").Value = DiscountPercent
                    .Rows(s).Cells("Amount").Value = Val(TextBoxAmount.Text)
                    ' Ceiling rounds any fraction up: an amount of 550 at 5% gives 27.5, stored as
                    ' 28.
                    .Rows(s).Cells("ItemDiscountAmount").Value = Ceiling(Val(TextBoxAmount.Text) * DiscountPercent * 0.01)
                    .Rows(s).Cells("SupportingItemParent").Value = ""
                End With
                CalculateTotalRegistrationCharge()
                If frmProjector IsNot Nothing Then
                    frmProjector.DataGridRowsAdd(DataGridViewItemBill.Rows(DataGridViewItemBill.Rows.Count - 1), DataGridViewItemBill.Rows.Count - 1, "DataGridView2")
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Like IncludeServiceInList, but the price comes from the caller instead of TextBoxAmount, and
    ''' SupportingItemParent takes the SupportingParent field set by the tests combo handler. There
    ''' is no Try here, so exceptions reach the caller.
    ''' </summary>
    Private Sub IncludeIrregularServiceInList(ByVal service As String, ByVal serviceCode As String, ByVal ServiceType As String, ByVal ServicePrice As Double)

        SingleQuoteReplace(Me)
        If NotValiedSubDataTest(service, serviceCode) Then
            ComboBoxTests.SelectedIndex = -1
        Else
            Dim DiscountPercent As Double = 0
            Dim CardFacilityRow() As DataRow = datasetLocal.Tables("CardFacility").Select("HealthCardType = '" & LabelHealthCardType.Text & "' and ServiceType='" & ServiceType & "'")
            If CardFacilityRow.Length <> 0 Then DiscountPercent = CardFacilityRow(0).Item("DiscountPercent")
            Dim s As Integer = DataGridViewItemBill.Rows.Add()
            With DataGridViewItemBill
                .Rows(s).Cells("Jobtype").Value = "Test"
                .Rows(s).Cells("Description").Value = service
                .Rows(s).Cells("ServiceCode").Value = serviceCode
                .Rows(s).Cells("ServiceType1").Value = ServiceType
                ' Stores the picker's full value, time part included, where the consultancy row
                ' keeps only the date.
                .Rows(s).Cells("AppointmentDate").Value = DateTimePickerAppointment.Value
                .Rows(s).Cells("AppointmentTime").Value = DateTimePickerAppointTime.Value.ToShortTimeString
                .Rows(s).Cells("DiscountPercent").Value = DiscountPercent
                .Rows(s).Cells("Amount").Value = Val(ServicePrice)
                ' Math.Round with no mode rounds halves to even: 250 at 5% is 12.5 and gives 12,
                ' while 350 at 5% is 17.5 and gives 18.
                .Rows(s).Cells("ItemDiscountAmount").Value = Round(Val(ServicePrice) * DiscountPercent / 100, 0)
                .Rows(s).Cells("SupportingItemParent").Value = SupportingParent
            End With
            CalculateTotalRegistrationCharge()
            If frmProjector IsNot Nothing Then
                frmProjector.DataGridRowsAdd(DataGridViewItemBill.Rows(DataGridViewItemBill.Rows.Count - 1), DataGridViewItemBill.Rows.Count - 1, "DataGridView2")
            End If
        End If

    End Sub
    ''' <summary>
    ''' Adds a test row priced from TextBoxAmount after NotValiedSubDataTest accepts it, taking its
    ''' discount from the health card or, when set, the B2B client. RD is stored as both RDO and RD.
    ''' </summary>
    Private Sub IncludeServiceInList(ByVal service As String, ByVal serviceCode As String, ByVal ServiceType As String, ByVal RD As Integer)

        SingleQuoteReplace(Me)

        If NotValiedSubDataTest(service, serviceCode) Then
            ComboBoxTests.SelectedIndex = -1
        Else
            Dim DiscountPercent As Double = 0
            Dim DiscountAmount As Integer = 0
            Dim CardFacilityRow() As DataRow = datasetLocal.Tables("CardFacility").Select("HealthCardType = '" & LabelHealthCardType.Text & "' and ServiceType='" & ServiceType & "'")
            If CardFacilityRow.Length <> 0 Then
                DiscountPercent = CardFacilityRow(0).Item("DiscountPercent")
                DiscountAmount = CardFacilityRow(0).Item("DiscountAmount")
            End If
            ' When a B2B organization is chosen, both card values are replaced even if its queries
            ' find nothing, since Val("") is 0 and the card discount is then dropped.
            If CheckBoxB2B.Checked And ComboBoxB2BOrganization.Text <> "" Then

                ' Percent and amount come from separate top 1 queries that each skip zero values,
                ' so they may come from different PatientB2BFacility rows.
                DiscountPercent = Val(GetSingleValue("PatientB2BFacility", "DiscountPercent", "select top 1 DiscountPercent from PatientB2BFacility where DiscountPercent<>0 and B2BClient=? and ServiceType=?", ComboBoxB2BOrganization.Text, If(ServiceType, "")))
                DiscountAmount = Val(GetSingleValue("PatientB2BFacility", "DiscountAmount", "select top 1 DiscountAmount from PatientB2BFacility where DiscountAmount<>0 and B2BClient=? and ServiceType=?", ComboBoxB2BOrganization.Text, If(ServiceType, "")))
            End If
            Dim s As Integer = DataGridViewItemBill.Rows.Add()
            With DataGridViewItemBill
                .Rows(s).Cells("Jobtype").Value = "Test"
                .Rows(s).Cells("Description").Value = service
                .Rows(s).Cells("ServiceCode").Value = serviceCode
                .Rows(s).Cells("ServiceType1").Value = ServiceType
                .Rows(s).Cells("AppointmentDate").Value = DateTimePickerAppointment.Value
                .Rows(s).Cells("AppointmentTime").Value = DateTimePickerAppointTime.Value.ToShortTimeString
                ' A fixed amount wins over the percent and is turned into one: a fee of 800 with
                ' an amount of 100 gives 12.5%, and the line below rounds 800 × 12.5 / 100 back to
                ' 100.
                If DiscountAmount > 0 Then DiscountPercent = (DiscountAmount * 100) / Val(TextBoxAmount.Text)
                .Rows(s).Cells("DiscountPercent").Value = DiscountPercent
                .Rows(s).Cells("Amount").Value = Val(TextBoxAmount.Text)
                .Rows(s).Cells("ItemDiscountAmount").Value = Round(Val(TextBoxAmount.Text) * DiscountPercent / 100, 0)
                .Rows(s).Cells("SupportingItemParent").Value = ""
                ' RF is copied from ServiceSetup for this code; with no row the cell gets "".
                .Rows(s).Cells("RF").Value = GetSingleValue("ServiceSetup", "RF", "select RF from ServiceSetup where ServiceCode=?", If(serviceCode, ""))
                .Rows(s).Cells("RDO").Value = RD
                .Rows(s).Cells("RD").Value = RD

            End With

            CalculateTotalRegistrationCharge()
            If frmProjector IsNot Nothing Then
                frmProjector.DataGridRowsAdd(DataGridViewItemBill.Rows(DataGridViewItemBill.Rows.Count - 1), DataGridViewItemBill.Rows.Count - 1, "DataGridView2")
            End If
        End If

    End Sub
    ''' <summary>
    ''' Rejects a consultancy, returning True after a message, in this order: company holiday, day
    ''' not in TestAvailableDays, a consultancy off day, then the rows already in the grid.
    ''' </summary>
    Private Function NotValiedSubDataConsultency(ByVal service As String, ByVal serviceCode As String) As Boolean
        Dim hday = CompanyHolyDay()
        If hday <> "" Then
            MessageBox.Show("Selected day is holiday for " & hday)
            DateTimePickerAppointment.Focus()
            Return True
        End If
        If (Not ValidDay(TestAvailableDays)) Then
            MessageBox.Show("Service is not available in the selected day")
            DateTimePickerAppointment.Focus()
            Return True

        Else
            ' ServiceType 'C' limits this to consultancy off days; any row blocks the booking, and
            ' its reason is shown.
            SqlText = "select top 1 OffDayReason from PatientServiceOffDays where OffDayDate=? and ServiceType='C' and ServiceCode=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@OffDayDate", CStr(DateTimePickerAppointment.Value.Date))
            cmd.Parameters.AddWithValue("@ServiceCode", If(serviceCode, ""))
            da.SelectCommand = cmd
            If ds.Tables("OffDayReason") IsNot Nothing Then ds.Tables("OffDayReason").Clear()
            da.Fill(ds, "OffDayReason")
            If ds.Tables("OffDayReason").Rows.Count > 0 Then
                MessageBox.Show("Not available. " & ds.Tables("OffDayReason").Rows(0)(0).ToString)
                DateTimePickerAppointment.Focus()
                Return True
            End If
            ' Rows are deselected as the loop passes them, so on a duplicate the matching row ends
            ' selected while rows after it keep their previous selection.
            For k = 0 To DataGridViewItemBill.Rows.Count - 1
                DataGridViewItemBill.Rows(k).Selected = False
                ' The duplicate key joins job type and code, e.g. "Consultency" & "C12" against
                ' each row's Jobtype & ServiceCode.
                If "Consultency" & serviceCode = DataGridViewItemBill("Jobtype", k).Value & DataGridViewItemBill("ServiceCode", k).Value Then
                    MessageBox.Show("Item already selected.")
                    DataGridViewItemBill.Rows(k).Selected = True
                    Return True
                End If
                ' Any test row in the grid rejects a consultancy, so the two kinds need separate
                ' registrations.
                If DataGridViewItemBill("Jobtype", k).Value.ToString.ToUpper() = "TEST" Then
                    MessageBox.Show("Make separte registration for consultancy")
                    Return True
                End If
            Next

            Return False
        End If
    End Function

    ''' <summary>
    ''' Runs a one-row query into the ds table named tableName and returns columnName from its first
    ''' row, or "" when no row comes back; callers wrap numeric results in Val, so "" becomes 0.
    ''' </summary>
    Private Function GetSingleValue(ByVal tableName As String, ByVal columnName As String, ByVal sql As String, ByVal ParamArray values() As Object) As String
        cmd = New OleDbCommand(sql, Conn)
        For i As Integer = 0 To values.Length - 1
            ' OleDb binds ? placeholders by position and ignores the @p names, so values must come
            ' in the order of the ? marks in sql.
            cmd.Parameters.AddWithValue("@p" & i, values(i))
        Next
        da.SelectCommand = cmd
        If ds.Tables(tableName) IsNot Nothing Then ds.Tables(tableName).Clear()
        da.Fill(ds, tableName)
        If ds.Tables(tableName).Rows.Count > 0 Then Return ds.Tables(tableName).Rows(0)(columnName).ToString
        Return ""
    End Function

    ''' <summary>
    ''' Rejects a test in this order: holiday, unavailable weekday, a test off day, the day's
    ''' registration count, the rows in the grid, then the inactive and limit checks of the two
    ''' stored procedures.
    ''' </summary>
    Private Function NotValiedSubDataTest(ByVal service As String, ByVal serviceCode As String) As Boolean
        Dim hday = CompanyHolyDay()
        If hday <> "" Then
            MessageBox.Show("Selected day is holiday for " & hday)
            DateTimePickerAppointment.Focus()
            Return True
        End If
        If (Not ValidDay(TestAvailableDays)) Then
            MessageBox.Show("Service is not available in the selected day")
            DateTimePickerAppointment.Focus()
            Return True

        Else
            SqlText = "select top 1 OffDayReason from PatientServiceOffDays where OffDayDate=? and ServiceType='T' and ServiceCode=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@OffDayDate", CStr(DateTimePickerAppointment.Value.Date))
            cmd.Parameters.AddWithValue("@ServiceCode", If(serviceCode, ""))
            da.SelectCommand = cmd
            If ds.Tables("OffDayReason") IsNot Nothing Then ds.Tables("OffDayReason").Clear()
            da.Fill(ds, "OffDayReason")
            If ds.Tables("OffDayReason").Rows.Count > 0 Then
                MessageBox.Show("Service is not available. " & ds.Tables("OffDayReason").Rows(0)(0).ToString)
                DateTimePickerAppointment.Focus()
                Return True
            End If


            ' The count covers the whole selected day, whatever time part the stored dates hold.
            If Not ValidNumberOfTest(GetSingleValue("Registration", "NumberOfService", "select COUNT(Registration.TrackNumber) 'NumberOfService' from Registration inner join RegistrationItems on Registration .TrackNumber = RegistrationItems.TrackNumber where appointmentdate >= ? and appointmentdate < ? and JobType='T' and [Description]=?", CStr(DateTimePickerAppointment.Value.Date), CStr(DateTimePickerAppointment.Value.Date.AddDays(1)), If(serviceCode, ""))) Then
                MessageBox.Show("Selected Service has reached the maximum limit for the selected day.")
                DateTimePickerAppointment.Focus()
                Return True
            End If

            ' A test already in the grid is rejected without a message; any non-test row, such as
            ' a consultancy, rejects with one.
            For k = 0 To DataGridViewItemBill.Rows.Count - 1
                DataGridViewItemBill.Rows(k).Selected = False
                If "Test" & serviceCode = DataGridViewItemBill("Jobtype", k).Value & DataGridViewItemBill("ServiceCode", k).Value Then
                    Return True

                End If
                If DataGridViewItemBill("Jobtype", k).Value.ToString.ToUpper() <> "TEST" Then
                    MessageBox.Show("Make separte registration for diagnostic")
                    Return True
                End If
            Next
            ' Any row returned means the test is inactive on that date, and its first cell names
            ' it in the message; this result goes to datasetLocal, not ds.
            SqlText = "exec spFindTestisActive ?, ?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@AppointmentDate", CStr(DateTimePickerAppointment.Value.Date))
            cmd.Parameters.AddWithValue("@ServiceCode", If(serviceCode, ""))
            da.SelectCommand = cmd
            If datasetLocal.Tables("FindTestisActive") IsNot Nothing Then datasetLocal.Tables("FindTestisActive").Clear()
            da.Fill(datasetLocal, "FindTestisActive")

            If (datasetLocal.Tables("FindTestisActive").Rows.Count <> 0) Then

                MessageBox.Show(datasetLocal.Tables("FindTestisActive").Rows(0).Item(0) & " is not active for the selected day.")
                DateTimePickerAppointment.Focus()
                Return True

            End If


            ' Same convention as above: any row from spFindTestLimits means the day's cap is
            ' reached.
            SqlText = "exec spFindTestLimits ?, ?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@AppointmentDate", CStr(DateTimePickerAppointment.Value.Date))
            cmd.Parameters.AddWithValue("@ServiceCode", If(serviceCode, ""))
            da.SelectCommand = cmd
            If datasetLocal.Tables("DayTestLimit") IsNot Nothing Then datasetLocal.Tables("DayTestLimit").Clear()
            da.Fill(datasetLocal, "DayTestLimit")

            If (datasetLocal.Tables("DayTestLimit").Rows.Count <> 0) Then

                MessageBox.Show(datasetLocal.Tables("DayTestLimit").Rows(0).Item(0) & " has reached the maximum limit for the selected day.")
                DateTimePickerAppointment.Focus()
                Return True
            End If

            Return False
        End If
    End Function

    ''' <summary>
    ''' Sets TestAvailableDays before IncludeServiceInList because the validator reads it. Any
    ''' exception, such as a title with no NETSERVICELIST match, is shown with belnelor as the
    ''' caption.
    ''' </summary>
    Private Sub ComboBoxTests_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxTests.SelectedIndexChanged
        ' The blank first row, and the DataRowView the combo reads while it is being bound, are
        ' no pick.
        If ComboBoxTests.SelectedIndex < 0 OrElse ComboBoxTests.Text = "" OrElse TypeOf ComboBoxTests.SelectedValue Is DataRowView Then Exit Sub
        Try
            ' Quotes in the title are doubled so the Select filter parses; the first matching row
            ' supplies every value below.
            Dim foundRows() As DataRow = datasetLocal.Tables("NETSERVICELIST").Select("ServiceTitle = '" & ComboBoxTests.Text.Replace("'", "''") & "'")
            TextBoxAmount.Text = foundRows(0)("ServiceFee")
            ' The service's room goes to the end of the room list, once.
            Dim room As String = foundRows(0)("ServiceRoom").ToString
            ' Room list "101 205" with room 101 becomes "205 101": the padded text loses " 101 ",
            ' is trimmed, and 101 is appended. An empty list simply becomes "101".
            If room <> "" Then TextBoxRoomNumber.Text = ((" " & TextBoxRoomNumber.Text & " ").Replace(" " & room & " ", " ").Trim & " " & room).Trim
            LabelMaxTestPerDay.Text = foundRows(0)("ServiceMaxLimitPerDay").ToString
            TestAvailableDays = foundRows(0)("ServiceAvailableDays").ToString
            ' Runs before validation, so the service-type row remains even when the test itself is
            ' then rejected.
            AddServiceTypeDiscount(foundRows(0)("ServiceType"))
            ' The name passed below is the text before " # Charge: ": for "CBC # Charge: 500"
            ' InStr gives 4 and Mid takes 3 characters. Without the marker the length is -1, Mid
            ' throws, and the catch shows it.
            SupportingParent = foundRows(0)("ServiceCode")
            ' The text before " # Charge: " is the service name.
            IncludeServiceInList(Mid(ComboBoxTests.Text, 1, InStr(ComboBoxTests.Text, " # Charge: ") - 1), foundRows(0)("ServiceCode"), foundRows(0)("ServiceType"), foundRows(0)("ReportAfterDays"))
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps one service-type bill row per service type, with the user's discount limit for it.
    ''' </summary>
    Private Sub AddServiceTypeDiscount(ByVal sType As String)
        ' A linear scan of the service-type grid; finding the type ends the method, so each type
        ' gets one row.
        For c As Integer = 0 To DataGridViewServiceTypeBill.Rows.Count - 1
            If DataGridViewServiceTypeBill.Item("ServiceType", c).Value = sType Then Exit Sub
        Next
        Dim r As Integer = DataGridViewServiceTypeBill.Rows.Add()
        DataGridViewServiceTypeBill.Item("ServiceType", r).Value = sType
        ' The user's Diagnostic discount limit for this type; with no PatientUserDiscountLimit row
        ' Val("") makes it 0.
        DataGridViewServiceTypeBill.Item("DiscountPercentLimit", r).Value = Val(GetSingleValue("PatientUserDiscountLimit", "DiscountLimitP", "select DiscountLimitP from PatientUserDiscountLimit Where UserName=? and ServiceType=? and ServiceFor='Diagnostic'", UserName, sType))
    End Sub

    ''' <summary>
    ''' Total bill is charge minus discount, and change is received minus that bill.
    ''' </summary>
    Private Sub TextBoxTotalRegistrationCharge_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxTotalRegistrationCharge.TextChanged
        ' A charge of 1000 with a discount of 150 gives a bill of 850, and 1000 received gives a
        ' change of 150. This handler runs only when the charge text changes.
        TextBoxTotalBill.Text = Val(TextBoxTotalRegistrationCharge.Text) - Val(TextBoxDiscountAmount.Text)
        TextBoxChangeAmount.Text = Val(TextBoxReceivedAmount.Text) - Val(TextBoxTotalBill.Text)
        ' CInt rounds halves to even, so a bill of 850.5 is spelled out as 850.
        LabelTotalCharge.Text = NumberToWords(CInt(Val(TextBoxTotalBill.Text)))
    End Sub

End Class
