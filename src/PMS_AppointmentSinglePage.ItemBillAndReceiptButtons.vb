' Handles the billing and receipt side of an appointment form. When the referred-by or care-of
' combo loses focus with an unknown name, the code can add that doctor or care-of entry to its
' setup table and reload the lists. Edits to the item bill grid, the discount or the received
' amount are spread over the service-type bill rows and their items, and the totals are
' recalculated. The buttons open related forms and print receipts, stickers and slips. The methods
' share the SqlText, cmd, da and Conn objects, named tables in datasetLocal, and the fields
' ReferredBy, SupportingParent, formStatus and checkPrint, so the order in which they are set
' matters: SupportingParent before a row removal, and checkPrint before the first page.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_AppointmentSinglePage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only when the typed name does not start any item in the list. After two prompts it adds
    ''' the doctor and reloads both doctor combos. It then writes the name back in the "Name
    ''' (Status)" form the reloaded items use.
    ''' </summary>
    Private Sub ComboBoxRefferedBy_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxRefferedBy.LostFocus
        Dim DoctorName As String = Trim(ComboBoxRefferedBy.Text)

        ' Blank or whitespace-only text is ignored, so leaving an empty combo never offers a save.
        If DoctorName = "" Then Exit Sub

        ' FindString matches the start of an item's text without regard to case. Typing "ali" when
        ' "Ali Khan (Internal)" is listed counts as found, and nothing is saved.
        If ComboBoxRefferedBy.FindString(DoctorName) < 0 Then
            If MessageBox.Show("The Doctor is not in the list, Do you want to save this?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
            ' The answer becomes the new DOCTOR_STATUS value: Yes gives "Internal" and No gives
            ' "External".
            Dim DoctorType As String = IIf(MessageBox.Show("Internal Doctor?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes, "Internal", "External")
            ' The query already adds 1 to the largest numeric code. Codes "7", "12" and "X1" give
            ' 13, because "X1" is skipped by isnumeric. InsertNewValue uses the result as the new
            ' code without changing it.
            InsertNewValue("DoctorSetup", "DOCTOR_CODE", "select max(cast(Doctor_Code as numeric))+1 as Code from DoctorSetup where isnumeric(doctor_code)=1", DoctorName, DoctorType)

            ' The display column joins name and status, for example "Ali (Internal)".
            ' ComboBoxRefferedBy_SelectedIndexChanged looks rows up by this exact text.
            SqlText = "Select Doctor_Name + ' (' + Doctor_Status + ')' as Doctor_Name,DOCTOR_CODE, Doctor_Fee, Doctor_Status, ServiceAvailableDays From DoctorSetup Where DoctorActive = 'True'"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' The table is cleared before Fill so reloaded rows do not pile up on top of the
            ' earlier ones.
            If datasetLocal.Tables("DoctorSetupRef") IsNot Nothing Then datasetLocal.Tables("DoctorSetupRef").Clear()
            da.Fill(datasetLocal, "DoctorSetupRef")
            If datasetLocal.Tables("DoctorSetupRef").Rows.Count > 0 Then
                PopulateComboV2(ComboBoxRefferedBy, datasetLocal.Tables("DoctorSetupRef"), "Doctor_Name", "DOCTOR_CODE")
            End If

            ' The consultancy list is refreshed only while its combo is shown. Its display text
            ' adds " # Charge: fee", which ComboBoxConsultency_SelectedIndexChanged cuts off to
            ' get the doctor name. The blank first row lets the combo start empty.
            If ComboBoxConsultency.Visible Then
                SqlText = "Select '' as Doctor_Name, '' as DOCTOR_CODE, 0 as Doctor_Fee, '' as Doctor_Status, '' as ServiceAvailableDays, '' as DOCTOR_ADDRESS_2, '' as Doctor_Department Union Select Doctor_Name + ' (' + Doctor_Status + ')' + ' # Charge: ' + cast(Doctor_Fee as varchar(10)) as Doctor_Name,DOCTOR_CODE, Doctor_Fee, Doctor_Status, ServiceAvailableDays, DOCTOR_ADDRESS_2, Doctor_Department From DoctorSetup Where DoctorActive = 'True'"
                cmd = New OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd
                If datasetLocal.Tables("DoctorSetupConsultancy") IsNot Nothing Then datasetLocal.Tables("DoctorSetupConsultancy").Clear()
                da.Fill(datasetLocal, "DoctorSetupConsultancy")
                If datasetLocal.Tables("DoctorSetupConsultancy").Rows.Count > 0 Then
                    PopulateComboV2(ComboBoxConsultency, datasetLocal.Tables("DoctorSetupConsultancy"), "Doctor_Name", "DOCTOR_CODE")
                End If
            End If

            ' Typing "Ali" and answering Internal leaves "Ali (Internal)", the same text the new
            ' list item carries.
            ComboBoxRefferedBy.Text = DoctorName & " (" & DoctorType & ")"
        End If
    End Sub

    ''' <summary>
    ''' Runs qry to get the next code, inserts one DoctorSetup row with fixed defaults plus the
    ''' code, name, status and user, and on success stores the code in ReferredBy. When the insert
    ''' fails, the error is shown and ReferredBy keeps its old value.
    ''' </summary>
    Private Sub InsertNewValue(ByVal tblName As String, ByVal fldName As String, ByVal qry As String, ByVal newValue As String, ByVal status As String, Optional ByRef objName As String = " ")
        SqlText = qry
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If datasetLocal.Tables("NewCode") IsNot Nothing Then datasetLocal.Tables("NewCode").Clear()
        da.Fill(datasetLocal, "NewCode")
        Dim NewCode As String = ""
        ' An aggregate query like max(...) returns one row, so Rows(0) exists. Its value is DBNull
        ' when the table has no numeric codes.
        If Not IsDBNull(datasetLocal.Tables("NewCode").Rows(0).Item(0)) Then NewCode = CStr(datasetLocal.Tables("NewCode").Rows(0).Item(0))
        ' With no numeric code yet, the first doctor added gets code "100".
        If NewCode = "" Then NewCode = "100"
        ' The table name is joined into the text. Degree, fee, department, address fields,
        ' country, available days and the flag columns are fixed literals. Only the five ? markers
        ' take values.
        SqlText = "INSERT INTO " & tblName & " " & _
                       "([DOCTOR_CODE]," & _
                        "[DOCTOR_NAME]," & _
                        "[DOCTOR_DEGREE]," & _
                        "[DOCTOR_FEE]," & _
                        "[DOCTOR_DEPARTMENT]," & _
                        "[DOCTOR_STATUS]," & _
                        "[DOCTOR_ADDRESS_1]," & _
                        "[DOCTOR_ADDRESS_2]," & _
                        "[DOCTOR_ADDRESS_CITY]," & _
                        "[DOCTOR_ADDRESS_ZIPCODE]," & _
                        "[DOCTOR_ADDRESS_COUNTRY]," & _
                        "[DOCTOR_TELEPHONE]," & _
                        "[DOCTOR_FAX]," & _
                        "[DOCTOR_MOBILE]," & _
                        "[DOCTOR_EMAIL]," & _
                        "[DOCTOR_WEB]," & _
                        "[SETUP_BY]," & _
                        "[SETUP_DATE]," & _
                        "[ServiceAvailableDays]," & _
                        "[DOCTOR_REFERENCE_FEE]," & _
                        "[DoctorActive]," & _
                        "[DefaultReferredBy]," & _
                        "[Surgeon]," & _
                        "[RefName]," & _
                        "[PrescriptionFormat])" & _
                    " VALUES " & _
                         "(?," & _
                        "?," & _
                         "'MBBS','0','Others'," & _
                         "?," & _
                         "' ','','','','Bangladesh','','','','',''," & _
                         "?," & _
                         "getdate()," & _
                         "'1234567',0,'True','False','False',?,'')"

        cmd = New OleDbCommand(SqlText, Conn)
        ' OleDb binds ? markers by position and ignores the names, so these five calls must keep
        ' the order of the markers: code, name, status, setup-by, ref name.
        cmd.Parameters.AddWithValue("@Code", NewCode)
        cmd.Parameters.AddWithValue("@Name", newValue)
        ' Joining with "" turns a Nothing value into an empty string before it is bound.
        cmd.Parameters.AddWithValue("@Status", "" & status)
        cmd.Parameters.AddWithValue("@SetupBy", "" & UserName)
        cmd.Parameters.AddWithValue("@RefName", newValue)
        ' The connection is open only around the insert and is closed on both the success and the
        ' failure path.
        Conn.Open()
        Try
            cmdresults = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        ' Reached only after a successful insert, because the Catch exits first.
        ReferredBy = NewCode

        datasetLocal.Tables("NewCode").Clear()
    End Sub

    ''' <summary>
    ''' Works like InsertNewValue for CareofSetup, except that its query returns the current largest
    ''' code and the code is raised by 1 here. The status is fixed to 'External', and ReferredBy is
    ''' not touched.
    ''' </summary>
    Private Sub InsertNewCareofValue(ByVal tblName As String, ByVal fldName As String, ByVal qry As String, ByVal newValue As String, Optional ByRef objName As String = " ")
        SqlText = qry
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If datasetLocal.Tables("NewCode") IsNot Nothing Then datasetLocal.Tables("NewCode").Clear()
        da.Fill(datasetLocal, "NewCode")
        Dim NewCode As String = ""
        If Not IsDBNull(datasetLocal.Tables("NewCode").Rows(0).Item(0)) Then NewCode = CStr(datasetLocal.Tables("NewCode").Rows(0).Item(0))
        ' With no existing code this gives "100", and the + 1 below makes the first care-of code
        ' 101. The doctor path uses 100 for its first code.
        If NewCode = "" Then NewCode = "100"
        SqlText = "INSERT INTO " & tblName & " " & _
                       "([CAREOF_CODE]," & _
                        "[CAREOF_NAME]," & _
                        "[CAREOF_DEGREE]," & _
                        "[CAREOF_FEE]," & _
                        "[CAREOF_DEPARTMENT]," & _
                        "[CAREOF_STATUS]," & _
                        "[CAREOF_ADDRESS_1]," & _
                        "[CAREOF_ADDRESS_2]," & _
                        "[CAREOF_ADDRESS_CITY]," & _
                        "[CAREOF_ADDRESS_ZIPCODE]," & _
                        "[CAREOF_ADDRESS_COUNTRY]," & _
                        "[CAREOF_TELEPHONE]," & _
                        "[CAREOF_FAX]," & _
                        "[CAREOF_MOBILE]," & _
                        "[CAREOF_EMAIL]," & _
                        "[CAREOF_WEB]," & _
                        "[SETUP_BY]," & _
                        "[SETUP_DATE]," & _
                        "[ServiceAvailableDays]," & _
                        "[CAREOF_REFERENCE_FEE]," & _
                        "[CAreofActive]," & _
                        "[CAREOF_NAME_DISPLAY]," & _
                        "[AreaInCharge])" & _
                    " VALUES " & _
                         "(?," & _
                        "?," & _
                         "'MBBS','0','Others'," & _
                         "'External'," & _
                         "' ','','','','Bangladesh','','','','',''," & _
                         "?," & _
                         "getdate()," & _
                         "'',0,'True',?,'False')"
        cmd = New OleDbCommand(SqlText, Conn)
        ' The largest code 41 becomes the new code "42".
        cmd.Parameters.AddWithValue("@Code", CStr(CInt(NewCode) + 1))
        cmd.Parameters.AddWithValue("@Name", newValue)
        cmd.Parameters.AddWithValue("@SetupBy", "" & UserName)
        cmd.Parameters.AddWithValue("@DisplayName", newValue)
        Conn.Open()
        Try
            cmdresults = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()

        datasetLocal.Tables("NewCode").Clear()
    End Sub

    ''' <summary>
    ''' Fires for every removal, including Rows.Clear and each row that RemoveSupportingItems
    ''' deletes. A parent with two supporting rows unwinds as: parent removed, event, first child
    ''' removed, event, second child removed, event, no match, stop. Each pass also resets the
    ''' discount and payment split and recalculates the total.
    ''' </summary>
    Private Sub DataGridViewItemBill_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DataGridViewItemBill.RowsRemoved
        Try
            If CheckBoxAutoIncludeSupportingItem.Checked Then RemoveSupportingItems()
            ServiceTypeDiscountPaymentInitialize()
            CalculateTotalRegistrationCharge()
            ' On the outdoor ticket form, the room chosen with the consultancy is cleared once any
            ' row goes.
            If Text = "Outdoor Ticket" Then TextBoxRoomNumber.Text = ""
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the header discount, received amount and every service-type row's LessP, Discount and
    ''' Payment, so a changed item list never keeps a split made for the old one. Clearing the text
    ''' boxes fires their TextChanged handlers. Those handlers only recalculate totals here, because
    ''' they spread amounts only while the box is focused.
    ''' </summary>
    Private Sub ServiceTypeDiscountPaymentInitialize()
        TextBoxDiscountPercent.Text = ""
        TextBoxDiscountAmount.Text = ""
        TextBoxReceivedAmount.Text = ""
        For r As Integer = 0 To DataGridViewServiceTypeBill.Rows.Count - 1
            DataGridViewServiceTypeBill.Item("LessP", r).Value = ""
            DataGridViewServiceTypeBill.Item("Discount", r).Value = ""
            DataGridViewServiceTypeBill.Item("Payment", r).Value = ""
        Next
    End Sub
    ''' <summary>
    ''' Stops one short of the last grid row and leaves the loop at the first row whose
    ''' SupportingItemParent matches SupportingParent, so at most one row is removed per call.
    ''' </summary>
    Private Sub RemoveSupportingItems()
        Try
            For I As Integer = 0 To DataGridViewItemBill.Rows.Count - 2
                If DataGridViewItemBill.Item("SupportingItemParent", I).Value.ToString.Trim <> "" Then
                    ' SupportingParent is set by ButtonRemoveJob_Click to the ServiceCode of the
                    ' row being removed.
                    If SupportingParent = DataGridViewItemBill.Item("SupportingItemParent", I).Value Then
                        ' Removing a row here raises DataGridViewItemBill.RowsRemoved again.
                        DataGridViewItemBill.Rows.Remove(DataGridViewItemBill.Rows(I))
                        ' The Remove call has already shifted the rows and run the nested
                        ' RowsRemoved handler, so the loop must not go on with its old indexes.
                        Exit For
                    End If
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Works like the doctor combo: an unknown name can be saved to CareofSetup, and the list is
    ''' then reloaded. Declining the save also clears the text, so an unsaved name does not stay in
    ''' the box.
    ''' </summary>
    Private Sub ComboBoxCareOf_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxCareOf.LostFocus
        Dim CareOfName As String = Trim(ComboBoxCareOf.Text)

        If CareOfName = "" Then Exit Sub

        If ComboBoxCareOf.FindString(CareOfName) < 0 Then
            If MessageBox.Show("The Careof is not in the list, Do you want to save this?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then ComboBoxCareOf.Text = "" : Exit Sub
            ' The query takes each code from its first digit to the end, so "CO42" counts as 42.
            ' It returns the largest such number, and InsertNewCareofValue adds 1.
            InsertNewCareofValue("CareofSetup", "CAREOF_CODE", "Select max(cast(substring(CAREOF_CODE, PatIndex('%[0-9]%', CAREOF_CODE), len(CAREOF_CODE)) as numeric)) as Code from CareofSetup", CareOfName)

            ' The blank union row lets the combo show no selection.
            SqlText = "select '' as CAREOf_NAME, '' as CAREOF_CODE, '' as CAREOF_STATUS union select CAREOf_NAME,CAREOF_CODE,CAREOF_STATUS from CareofSetup"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If datasetLocal.Tables("CAREOF") IsNot Nothing Then datasetLocal.Tables("CAREOF").Clear()
            da.Fill(datasetLocal, "CAREOF")
            PopulateComboV2(ComboBoxCareOf, datasetLocal.Tables("CAREOF"), "CAREOF_NAME", "CAREOF_CODE")
            ' The typed name is written back after the rebinding replaces the combo's contents.
            ComboBoxCareOf.Text = CareOfName

        End If
    End Sub
    ''' <summary>
    ''' Totals are recalculated on every change. The discount is spread over rows only while the
    ''' user is in one of the two discount boxes, so text set by code, as in
    ''' ServiceTypeDiscountPaymentInitialize, does not re-spread it.
    ''' </summary>
    Private Sub TextBoxDiscountAmount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxDiscountAmount.TextChanged
        CalculateBillAmount()
        If TextBoxDiscountPercent.Focused Or TextBoxDiscountAmount.Focused Then SetServiceTypeDiscountAmount()
    End Sub

    ''' <summary>
    ''' Spreads the header discount over DataGridViewServiceTypeBill rows in grid order, each row taking at most
    ''' its own cap. Example: discount 150, rows Bill 1000 at 10% and Bill 500 at 20%: caps 100 and
    ''' 100, so Discount becomes 100 then 50.
    ''' </summary>
    Private Sub SetServiceTypeDiscountAmount()
        ' Without service-type rows, the header discount is left as typed and nothing is spread.
        If DataGridViewServiceTypeBill.Rows.Count = 0 Then Exit Sub
        Dim RemainingDiscount As Double = Val(TextBoxDiscountAmount.Text)
        Dim AmountToAdjust As Double = 0

        ' Clearing the received amount is needed because the payment split depends on each row's
        ' discount.
        TextBoxReceivedAmount.Text = ""

        For r As Integer = 0 To DataGridViewServiceTypeBill.Rows.Count - 1
            DataGridViewServiceTypeBill.Item("Payment", r).Value = ""
            ' The row's cap is Bill × DiscountPercentLimit / 100, for example 1000 × 10 × 0.01 =
            ' 100.
            AmountToAdjust = Val(DataGridViewServiceTypeBill.Item("Bill", r).Value) * Val(DataGridViewServiceTypeBill.Item("DiscountPercentLimit", r).Value) * 0.01
            ' When a package is chosen, the whole bill of the row may be discounted.
            If ComboBoxPackages.Text <> "" Then AmountToAdjust = Val(DataGridViewServiceTypeBill.Item("Bill", r).Value)

            If AmountToAdjust <= RemainingDiscount Then
                DataGridViewServiceTypeBill.Item("Discount", r).Value = AmountToAdjust
                RemainingDiscount = RemainingDiscount - AmountToAdjust
            Else
                DataGridViewServiceTypeBill.Item("Discount", r).Value = RemainingDiscount
                RemainingDiscount = 0
            End If
            ' The row's discount is spread over its own items in grid order, each taking at most
            ' its amount, so the item discounts add up to the header discount too.
            Dim TypeDiscount As Double = Val(DataGridViewServiceTypeBill.Item("Discount", r).Value)
            For i As Integer = 0 To DataGridViewItemBill.Rows.Count - 1
                If DataGridViewItemBill.Item("ServiceType1", i).Value & "" = DataGridViewServiceTypeBill.Item("ServiceType", r).Value & "" Then
                    DataGridViewItemBill.Item("ItemDiscountAmount", i).Value = Math.Min(TypeDiscount, Val(DataGridViewItemBill.Item("Amount", i).Value))
                    TypeDiscount = TypeDiscount - DataGridViewItemBill.Item("ItemDiscountAmount", i).Value
                End If
            Next
        Next
        ' A discount larger than all caps together is cut back to what was placed. With 300
        ' entered and caps adding to 200, the box becomes 200. Because the box is still focused,
        ' that change spreads 200 again, leaves nothing over and stops.
        If RemainingDiscount > 0 Then
            TextBoxDiscountAmount.Text = Val(TextBoxDiscountAmount.Text) - RemainingDiscount
        Else

        End If
    End Sub


    ''' <summary>
    ''' The total bill is the charge minus the discount, and the change is the received amount minus
    ''' that total. A charge of 1000, a discount of 150 and 900 received give a bill of 850 and
    ''' change of 50. CInt rounds halves to the even number, so a bill of 850.5 is passed as 850.
    ''' </summary>
    Private Sub CalculateBillAmount()
        Dim TotalCharge As Double
        Dim DiscountAllowed As Double
        Dim BillReceived As Double
        Dim CurrentChange As Double

        If Text = "Outdoor Ticket" Then
            ' This branch reads the boxes with Val directly, so "12abc" counts as 12. The other
            ' branch checks IsNumeric first and would count it as 0.
            TextBoxTotalBill.Text = Val(TextBoxTotalRegistrationCharge.Text) - Val(TextBoxDiscountAmount.Text)
            TextBoxChangeAmount.Text = Val(TextBoxReceivedAmount.Text) - Val(TextBoxTotalRegistrationCharge.Text) + Val(TextBoxDiscountAmount.Text)
            LabelTotalCharge.Text = NumberToWords(CInt(Val(TextBoxTotalRegistrationCharge.Text) - Val(TextBoxDiscountAmount.Text)))
        Else
            TotalCharge = 0
            DiscountAllowed = 0
            BillReceived = 0
            CurrentChange = 0
            BillReceived = 0

            If IsNumeric(TextBoxTotalRegistrationCharge.Text) Then TotalCharge = Val(TextBoxTotalRegistrationCharge.Text)
            If IsNumeric(TextBoxDiscountAmount.Text) Then DiscountAllowed = Val(TextBoxDiscountAmount.Text)
            If IsNumeric(TextBoxReceivedAmount.Text) Then BillReceived = Val(TextBoxReceivedAmount.Text)

            TextBoxTotalBill.Text = TotalCharge - DiscountAllowed
            TextBoxChangeAmount.Text = BillReceived - TotalCharge + DiscountAllowed
            LabelTotalCharge.Text = NumberToWords(CInt(TotalCharge - DiscountAllowed))
        End If
    End Sub
    ''' <summary>
    ''' Payments are spread over rows only while the user types in the received box, not when code
    ''' clears it.
    ''' </summary>
    Private Sub TextBoxReceivedAmount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxReceivedAmount.TextChanged
        CalculateBillAmount()
        If TextBoxReceivedAmount.Focused Then SetServiceTypePaymentAmount()
    End Sub
    ''' <summary>
    ''' Fills each row's Payment with its net amount (Bill minus Discount), in grid order, until the
    ''' received amount runs out. With nets of 900 and 400, receiving 1000 gives 900 and 100.
    ''' Receiving 1500 gives 900 and 400, and the extra 200 shows only in the change amount.
    ''' </summary>
    Private Sub SetServiceTypePaymentAmount()
        Dim RemainingPayment As Double = Val(TextBoxReceivedAmount.Text)
        Dim AmountToAdjust As Double = 0

        For r As Integer = 0 To DataGridViewServiceTypeBill.Rows.Count - 1
            AmountToAdjust = Val(DataGridViewServiceTypeBill.Item("Bill", r).Value) - Val(DataGridViewServiceTypeBill.Item("Discount", r).Value)
            If AmountToAdjust <= RemainingPayment Then
                DataGridViewServiceTypeBill.Item("Payment", r).Value = AmountToAdjust
                RemainingPayment = RemainingPayment - AmountToAdjust
            Else
                DataGridViewServiceTypeBill.Item("Payment", r).Value = RemainingPayment
                RemainingPayment = 0
            End If
        Next
    End Sub

    ''' <summary>
    ''' Copies the picker's value into the cell being edited as the user changes the date.
    ''' </summary>
    Private Sub DtpParticularsDate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        DataGridViewItemBill.CurrentCell.Value = (sender.value)
    End Sub

    ''' <summary>
    ''' Only the AppointmentDate column's DateTimePicker editor is set up. It shows dd/MM/yyyy,
    ''' starts at the cell's date, and starts at today when the cell holds no date.
    ''' </summary>
    Private Sub DataGridViewItemBill_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridViewItemBill.EditingControlShowing
        If DataGridViewItemBill.CurrentCell.ColumnIndex = DataGridViewItemBill.Columns("AppointmentDate").Index AndAlso TypeOf e.Control Is DateTimePicker Then
            Dim dtp As DateTimePicker = CType(e.Control, DateTimePicker)
            dtp.Format = DateTimePickerFormat.Custom
            dtp.CustomFormat = "dd/MM/yyyy"
            dtp.Text = IIf(IsDate(DataGridViewItemBill.CurrentCell.Value), DataGridViewItemBill.CurrentCell.Value, Now.Date)
            ' The grid can hand back the same editing control for later edits, so removing the
            ' handler first keeps a single subscription instead of one more on every edit.
            RemoveHandler dtp.TextChanged, AddressOf DtpParticularsDate_TextChanged
            AddHandler dtp.TextChanged, AddressOf DtpParticularsDate_TextChanged
        End If

    End Sub


    ''' <summary>
    ''' Setting formStatus to 1 lets the SelectedIndexChanged handlers run. They exit while it is 0,
    ''' which covers the list loading done before the form is shown.
    ''' </summary>
    Private Sub Appointment_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        formStatus = 1
        ComboBoxCareOf.Refresh()

        TextBoxPatientName.Focus()
    End Sub

    ''' <summary>
    ''' A click on the row header (column -1) switches to keystroke/F2 editing and ends any edit, so
    ''' the row can be selected without opening an editor. A click on a cell switches to
    ''' edit-on-enter and opens the editor.
    ''' </summary>
    Private Sub DataGridViewItemBill_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewItemBill.CellClick

        If e.ColumnIndex = -1 Then
            DataGridViewItemBill.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
            DataGridViewItemBill.EndEdit()
        Else
            If DataGridViewItemBill.EditMode <> DataGridViewEditMode.EditOnEnter Then
                DataGridViewItemBill.EditMode = DataGridViewEditMode.EditOnEnter
                DataGridViewItemBill.BeginEdit(False)
            End If
        End If
        DataGridViewItemBill.CurrentRow.Selected = True

    End Sub

    ''' <summary>
    ''' Text that does not start any listed item is cleared, so a consultancy cannot be left as free
    ''' text.
    ''' </summary>
    Private Sub ComboBoxDescription_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxConsultency.LostFocus
        If ComboBoxConsultency.FindString(ComboBoxConsultency.Text) < 0 Then
            ComboBoxConsultency.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Loads the chosen doctor's fee, department, room, day limit and available days, and adds the
    ''' consultancy to the item bill. Unless a health card is set or the form is the outdoor ticket,
    ''' it then lists the doctor's fee types and picks one from the days since the patient's last
    ''' consultation with this doctor.
    ''' </summary>
    Private Sub ComboBoxConsultency_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxConsultency.SelectedIndexChanged
        If ComboBoxConsultency.SelectedValue Is Nothing Or ComboBoxConsultency.Text = "" Then Exit Sub
        If ComboBoxConsultency.SelectedIndex < 0 Then Exit Sub
        ' While a data source is being bound before its value member applies, SelectedValue is the
        ' whole row object rather than a code, so the event is ignored.
        If ComboBoxConsultency.SelectedValue.ToString = "System.Data.DataRowView" Then Exit Sub
        ' The old room text is kept before the box is cleared, for the room merge below.
        Dim OldRoomNumber As String = TextBoxRoomNumber.Text
        If formStatus = 0 Then Exit Sub
        Dim DoctorCode As String = ""
        Dim DoctorName As String = ""

        Try
            TextBoxRoomNumber.Text = ""
            ' Clearing the grid raises RowsRemoved, which also resets the discount and payment
            ' split.
            DataGridViewItemBill.Rows.Clear()
            ' The lookup uses the full display text, with quotes doubled for the DataTable filter
            ' syntax.
            Dim DoctorInfo As DataRow() = datasetLocal.Tables("DoctorSetupConsultancy").Select("Doctor_Name = '" + ComboBoxConsultency.Text.Replace("'", "''") + "'")
            ' "Ali (Internal) # Charge: 500" gives "Ali (Internal)".
            DoctorName = Mid(ComboBoxConsultency.Text, 1, InStr(ComboBoxConsultency.Text, " # Charge: ") - 1)
            TextBoxAmount.Text = DoctorInfo(0)("Doctor_Fee")
            ComboBoxDepartment.Text = DoctorInfo(0)("Doctor_Department")

            DoctorCode = DoctorInfo(0)("Doctor_Code")
            ' A doctor with no limit set shows 0 here, because of the coalesce in the query.
            LabelMaxTestPerDay.Text = Val(GetSingleData("DoctorSetup", "AppointmentMaxLimitPerDay", "select coalesce(AppointmentMaxLimitPerDay,0) as AppointmentMaxLimitPerDay from DoctorSetup where DOCTOR_CODE=?", DoctorCode))
            If DoctorInfo(0)("DoctorRoomNo") <> "" Then
                ' The previous room text is kept, this doctor's room is removed as a whole entry
                ' from it, and the room is appended once at the end. Reselecting the doctor with
                ' room "A1" over "A1" still gives "A1"; room "1" over "12" gives "12 1".
                TextBoxRoomNumber.Text = CStr((" " & OldRoomNumber & " ").Replace(" " & DoctorInfo(0)("DoctorRoomNo") & " ", " ").Trim + " " & DoctorInfo(0)("DoctorRoomNo")).Trim
            End If


            ' Each digit 1 to 7 stands for Sunday to Saturday, and other characters are skipped.
            ' "135" builds ", Sunday, Tuesday, Thursday". Mid from position 2 and Trim then give
            ' "Sunday, Tuesday, Thursday".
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

            ' With a health card type shown, no consultancy fee type is offered.
            If LabelHealthCardType.Text <> "" Then Exit Sub

            If Me.Text = "Outdoor Ticket" Then
                ButtonAddNew.Focus()
                Exit Sub
            End If

            ' The blank row has a duration of -1, so it sorts first. The fee types follow in order
            ' of DurationInDays. The loop below reads table row n as the fee type for combo item
            ' n.
            SqlText = "SELECT '' as ConsultancyTypeWithFee, -1 as DurationInDays union  SELECT [ConsultancyType] + ' # ' + cast(DurationInDays as varchar(10)) + ' # ' + cast([ConsultancyFees] as varchar(10)) as ConsultancyTypeWithFee, DurationInDays FROM [DoctorConsultancyFees] Where [ConsultancyStatus]='1' and DoctorCode='" + Replace(DoctorCode, "'", "''") + "' order by DurationInDays"

            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If datasetLocal.Tables("DoctorConsultancytypeandFee") IsNot Nothing Then
                datasetLocal.Tables("DoctorConsultancytypeandFee").Clear()
            End If
            da.Fill(datasetLocal, "DoctorConsultancytypeandFee")
            PopulateComboV2(ComboBoxConsultancyTypeWithFee, datasetLocal.Tables("DoctorConsultancytypeandFee"), "ConsultancyTypeWithFee", "ConsultancyTypeWithFee")
            ' Fewer than 2 items means only the blank row, so this doctor has no active fee types.
            If ComboBoxConsultancyTypeWithFee.Items.Count < 2 Then Exit Sub

            ' Finds this doctor's consultancy date on the patient's most recent track. No such row
            ' gives an empty string.
            Dim PreviousAppointmentDateStr As String = GetSingleData("RegistrationItems", "AppointmentDate", "select AppointmentDate from RegistrationItems Where JobType='C' and Description='" + Replace(DoctorCode, "'", "''") + "' and TrackNumber=(select Max(TrackNumber) from Registration Where PatientID='" + TextBoxPatientId.Text.Replace("'", "''") + "')")

            If PreviousAppointmentDateStr = "" Then
                LabelDuration.Text = ""
            Else
                ' The first fee type whose DurationInDays is at least the days since that visit is
                ' chosen. With types of 7, 30 and 90 days and a visit 20 days ago, the 30-day type
                ' is chosen. After 100 days none fits, and the selection is left as it is.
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



    ''' <summary>
    ''' For a Test row, lists that service's preparation steps numbered "1. ", "2. " and so on. For
    ''' any other row it only clears the list.
    ''' </summary>
    Private Sub DataGridViewItemBill_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewItemBill.CellContentClick
        DataGridViewItemBill.CurrentRow.Selected = True

        ListBoxTestDescription.Items.Clear()
        If DataGridViewItemBill.Item("Jobtype", e.RowIndex).Value <> "Test" Then
            Exit Sub
        End If
        Dim drr As DataRow() = datasetLocal.Tables("ServicePreparationDescription").Select("ServiceCode = '" & DataGridViewItemBill.Item("ServiceCode", e.RowIndex).Value & "'")

        For i As Integer = 0 To drr.Length - 1
            ListBoxTestDescription.Items.Add((i + 1) & ". " & drr(i)("PreparationDescription"))
        Next

    End Sub

    Private Sub ButtonService_Click(sender As Object, e As EventArgs) Handles ButtonService.Click
        ' Users whose UserType is exactly "Noraml User" cannot open the service setup.
        If UserType = "Noraml User" Then
            Exit Sub
        End If
        Dim f As New PMS_ServiceSetup
        f.Show()
    End Sub

    Private Sub ButtonRemoveJob_Click(sender As Object, e As EventArgs) Handles ButtonRemoveJob.Click
        If DataGridViewItemBill.CurrentRow Is Nothing Then Exit Sub
        Dim selectedRow As Integer = DataGridViewItemBill.CurrentRow.Index
        If selectedRow = -1 Then Exit Sub
        ' The removed row's ServiceCode is stored first, so the RowsRemoved handler and
        ' RemoveSupportingItems can find the supporting rows that name it as parent.
        SupportingParent = DataGridViewItemBill.Item("ServiceCode", selectedRow).Value
        DataGridViewItemBill.Rows.Remove(DataGridViewItemBill.Rows(selectedRow))
    End Sub

    Private Sub ButtonDuePayment_Click(sender As Object, e As EventArgs) Handles ButtonDuePayment.Click
        ' Opens the registration form on the same track number.
        Dim f As New PatientRegistration
        f.MdiParent = MdiParent
        f.TextBoxTrackNumber.Text = TextBoxTrackNumber.Text
        f.Show()
    End Sub



    Private Sub ButtonMoneyReceipt_Click(sender As Object, e As EventArgs) Handles ButtonMoneyReceipt.Click
        ' Passes the track number, room and print options to PrintMoneyReceipt. A copies text that
        ' is not a number gives 0 copies.
        PrintMoneyReceipt(Me, TextBoxTrackNumber.Text, 0, "Money Receipt", True, TextBoxRoomNumber.Text, CheckBoxDoubleReceipt.Checked, CheckBoxPad.Checked, CheckBoxHideReferby.Checked, CheckBoxMoneyReceiptPrint.Checked, CheckBoxShowReport.Checked, CheckBoxReportDelivery.Checked, CInt(Val(ComboBoxCopies.Text)))
    End Sub

    Private Sub ButtonAddService_Click(sender As Object, e As EventArgs) Handles ButtonAddService.Click
        ' Opens the edit form in "Add Service" mode. getInitialValues runs before the last track
        ' number is filled in.
        Dim f As New PMS_EditAppointment

        f.MdiParent = MdiParent
        f.Text = "Add Service"
        f.getInitialValues()
        f.TextBoxLastTrackNumber.Text = TextBoxTrackNumber.Text
        f.Show()

    End Sub

    ''' <summary>
    ''' Builds the track's registration text into eRtbReport. It then previews it when ShowReport is
    ''' checked and prints it directly when MoneyReceiptPrint is checked, so both can happen. Only
    ''' the direct print uses TagPrinterName, and only when it is set.
    ''' </summary>
    Private Sub ButtonSticker_Click(sender As Object, e As EventArgs) Handles ButtonSticker.Click
        Dim printDialog1 As PrintDialog

        'Instantiate a PrintDocument object
        Dim pdLabel As New Printing.PrintDocument

        'Initialize the Print Dialog box
        printDialog1 = New PrintDialog
        'Hook the PrintPage event, the event is raised for each page to be printed
        AddHandler pdLabel.PrintPage, AddressOf PrintDocument1_PrintPage
        AddHandler pdLabel.BeginPrint, AddressOf PrintDocument1_BeginPrint
        ' eRtbReport must be filled before the preview or print starts, because
        ' PrintDocument1_PrintPage reads its text.
        FormPrintDocument.PatientDemographyAndRegistrationForm(eRtbReport, TextBoxTrackNumber.Text)

        If CheckBoxShowReport.Checked Then
            Try
                printDialog1.Document = pdLabel
                pdLabel.DefaultPageSettings.Margins = New Printing.Margins(10, 10, 10, 10)
                pdLabel.OriginAtMargins = True

                Dim pvdIn As New PrintPreviewDialog()

                pvdIn.WindowState = FormWindowState.Maximized

                pvdIn.MdiParent = MdiParent
                pvdIn.Document = pdLabel
                pvdIn.PrintPreviewControl.Zoom = 1.5
                pvdIn.Show()
            Catch ex As Exception
                Conn.Close()
                Cursor = Cursors.Default
                MessageBox.Show(ex.Message)
                Exit Sub
            End Try
        End If


        If CheckBoxMoneyReceiptPrint.Checked Then
            Try
                printDialog1.Document = pdLabel
                If TagPrinterName <> "" Then
                    pdLabel.PrinterSettings.PrinterName = TagPrinterName
                End If
                pdLabel.DefaultPageSettings.Margins = New Printing.Margins(10, 10, 10, 10)
                pdLabel.OriginAtMargins = True

                pdLabel.Print()
            Catch ex As Exception
                Conn.Close()
                Cursor = Cursors.Default
                MessageBox.Show(ex.Message)
                Exit Sub
            End Try
        End If
    End Sub
    Private Sub PrintDocument1_PrintPage(
    ByVal sender As System.Object,
    ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Start to print any remaining text to the next page, assume
        ' an existing call to this event occurred before the last line 
        ' of text was printed.
        checkPrint = eRtbReport.Print(checkPrint,
        eRtbReport.TextLength, e)

        ' If checkPrint < eRtbReport.TextLength, it means that at 
        ' least the last line that was stored in the checkPrint 
        ' variable did not fit within the page. This will raise the 
        ' PrintPage event again and again until the HasMorePages property
        ' indicates all the text has been printed.
        If (checkPrint < eRtbReport.TextLength) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If

    End Sub
    Private Sub PrintDocument1_BeginPrint(
    ByVal sender As System.Object,
    ByVal e As System.Drawing.Printing.PrintEventArgs)

        ' Start the char count at 0.
        checkPrint = 0

    End Sub

    Private Sub ButtonAppointmentSlip_Click(sender As Object, e As EventArgs) Handles ButtonAppointmentSlip.Click
        ' A blank track number stops the slip and sends focus back to the box.
        If TextBoxTrackNumber.Text.Trim = "" Then
            MessageBox.Show("Please provide track number.")
            TextBoxTrackNumber.Focus()
            Exit Sub
        End If
        PrintTrackRecord(TextBoxTrackNumber.Text, 0)
    End Sub

    Private Sub ButtonPatientDetails_Click(sender As Object, e As EventArgs) Handles ButtonPatientDetails.Click
        ' Looks up the patient ID for this track and loads that patient into a new Patient form.
        Dim f As New Patient
        f.PopulateLocalCombos()
        SqlText = "SELECT [PatientId],[PatientName],[PatientAddressLine2],[PatientPhone2] FROM Patient WHERE PatientID = ?"
        f.LoadDataP(SqlText, GetSingleData("Registration", "PatientID", "select PatientID from Registration where TrackNumber =?", TextBoxTrackNumber.Text))
        f.MdiParent = MdiParent
        f.Show()
    End Sub

    Private Sub ButtonSearchTrackNumber_Click(sender As Object, e As EventArgs) Handles ButtonSearchTrackNumber.Click
        Dim f As New SearchForm
        ' Hands TextBoxLastTrackNumber, 1 and "Registration" to SearchForm before showing it as a
        ' modal dialog.
        f.passTextbox(TextBoxLastTrackNumber, 1, "Registration")
        f.ShowDialog()
    End Sub


    ''' <summary>
    ''' Keeps ReferredBy in step with the chosen doctor's code. Blank or unmatched text clears
    ''' ReferredBy, but TextBoxDoctorCode keeps its last value.
    ''' </summary>
    Private Sub ComboBoxRefferedBy_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxRefferedBy.SelectedIndexChanged
        If formStatus = 0 Then Exit Sub
        Dim foundRows() As DataRow
        If ComboBoxRefferedBy.Text = "" Then
            ReferredBy = ""
            Exit Sub
        End If
        ' The match needs the full "Name (Status)" text of a DoctorSetupRef row.
        foundRows = datasetLocal.Tables("DoctorSetupRef").Select("Doctor_Name = '" & ComboBoxRefferedBy.Text.Replace("'", "''") & "'")
        If foundRows.Length = 0 Then
            ReferredBy = ""
            Exit Sub
        End If
        ReferredBy = foundRows(0)("DOCTOR_CODE")
        TextBoxDoctorCode.Text = foundRows(0)("DOCTOR_CODE")
    End Sub




    Private Sub ButtonService_LostFocus(sender As Object, e As EventArgs) Handles ButtonService.LostFocus
        ' The service list is reloaded every time the button loses focus.
        LoadServices()
    End Sub


    ''' <summary>
    ''' Button1 opens the delivery of the track's generated reports.
    ''' </summary>
    Private Sub ButtonReportDelivery_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' With a track number, only reports generated for that track are listed. Without one,
        ' every report format is listed. The blank first row is selected, and the filter form gets
        ' the track number.
        Dim filter As New FilterPathologyReport
        filter.Text = "Generated Report Filter"
        SqlText = "select '' as Code, '' as Name union select Code,Name from TestReports where code in (select ReportCode from GeneratedReports where TrackNumber=?)"
        If TextBoxTrackNumber.Text = "" Then
            SqlText = "select '' as Code, '' as Name union select Code,Name from TestReports"
        End If
        cmd = New OleDbCommand(SqlText, Conn)
        If TextBoxTrackNumber.Text <> "" Then
            cmd.Parameters.AddWithValue("@TrackNumber", TextBoxTrackNumber.Text)
        End If
        da.SelectCommand = cmd
        If ds.Tables("TestReportFormatsFilter") IsNot Nothing Then
            ds.Tables("TestReportFormatsFilter").Clear()
        End If
        da.Fill(ds, "TestReportFormatsFilter")

        If ds.Tables("TestReportFormatsFilter").Rows.Count > 0 Then
            With filter
                PopulateComboV2(.ComboBoxReportName, ds.Tables("TestReportFormatsFilter"), "Name", "Code")
                .ComboBoxReportName.SelectedIndex = 0
                .TextBoxTrackNumber.Text = TextBoxTrackNumber.Text
            End With
        End If
        filter.MdiParent = MdiParent
        filter.Show()
    End Sub
End Class
