Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' Advances, diagnostic bill payments and refunds of an admitted track. They are kept where the
''' bill payment is: AccommodationPaymentMaster and AccommodationPayment, an advance under the
''' charge item "Advance", a refund as a negative amount, as IPDPaymentReturnReceipt reads it.
''' </summary>
Partial Public Class PMS_AccommodationPayment
    Inherits System.Windows.Forms.Form

    Private Sub PMS_AccommodationPayment_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Focus is set on Shown, not Load, because a control can only take focus once the form is
        ' visible; the user starts by typing a track number.
        TextBoxTrackNumber.Focus()
    End Sub

    ''' <summary>The track's patient brings its diagnostic bills, paid items and advance.</summary>
    Private Sub TextBoxPatientId_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPatientId.TextChanged
        ' Both grids and the advance box are cleared first, so an emptied patient id leaves the
        ' form blank instead of showing the previous patient's rows.
        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()
        TextBoxAdvance.Text = ""
        If TextBoxPatientId.Text = "" Then Exit Sub
        LoadDiagnosticBills()
        LoadPaidItems()
        ' The track number is put straight into the SQL text, with each single quote doubled so it
        ' stays inside the string literal. coalesce makes a track with no advance give 0, not
        ' null.
        LabelAdvance.Text = "Advance: " & Val(GetSingleData("AccommodationPayment", "Advance", "select coalesce(sum(Amount),0) as Advance from AccommodationPayment where ChargeItem='Advance' and TrackNumber='" & Replace(TextBoxTrackNumber.Text, "'", "''") & "'"))
    End Sub

    ''' <summary>The registrations made during the admission, with what is billed, paid and due on each.</summary>
    Private Sub LoadDiagnosticBills()
        ' Each registration whose AdmissionTrackNumber is this track is one diagnostic bill;
        ' coalesce turns missing values into '' or 0, so the arithmetic below never meets DBNull.
        Dim Bills As DataTable = FillWith("IPDDiagnosticBills", "select TrackNumber, coalesce(PatientRegistrationType,'') as RegistrationType, coalesce(RoomNo,'') as RoomNo, coalesce(Ward,'') as Ward, coalesce(TotalRegistrationCharge,0) as Bill, coalesce(DiscountAmount,0) as Discount, coalesce(TotalPayment,0) as Paid from Registration where AdmissionTrackNumber=? order by TrackNumber", TextBoxTrackNumber.Text)
        For Each Row As DataRow In Bills.Rows
            ' The registration's item descriptions are joined into one comma-separated text;
            ' appending "" turns a DBNull description into an empty string.
            Dim Items As String = String.Join(", ", FillWith("IPDDiagnosticItems", "select Description from RegistrationItems where TrackNumber=?", Row("TrackNumber")).Rows.Cast(Of DataRow).Select(Function(i) i("Description") & ""))
            ' The due is bill minus discount minus paid. For example, a bill of 1000 with 100
            ' discount and 500 paid shows 400 due, and the payment cell starts at 0.
            DataGridView2.Rows.Add(Row("TrackNumber"), Row("RegistrationType"), Row("RoomNo"), Row("Ward"), Items, "Diagnostic", "", Row("Discount"), 0, Row("Bill"), 0, Row("Paid"), Row("Bill") - Row("Discount") - Row("Paid"), 0)
        Next
        ' Passing Nothing as the event args skips the per-cell cap in the handler and only
        ' refreshes the totals.
        DataGridView2_CellValueChanged(DataGridView2, Nothing)
    End Sub

    ''' <summary>What is paid and returned on each charge item of the track, with a box for the amount to return now.</summary>
    Private Sub LoadPaidItems()
        Dim Items As DataTable = FillWith("IPDPaidItems", "select ChargeItem, coalesce(sum(case when Amount>0 then Amount else 0 end),0) as Paid, coalesce(sum(case when Amount<0 then -Amount else 0 end),0) as Returned from AccommodationPayment where TrackNumber=? group by ChargeItem", TextBoxTrackNumber.Text)
        For Each Row As DataRow In Items.Rows
            DataGridView1.Rows.Add(Row("ChargeItem"), 0, 0, Row("Paid"), Row("Paid"), Row("Returned"), Row("Paid") - Row("Returned"), 0)
        Next
    End Sub

    ''' <summary>A payment above a bill's due is cut to the due; the totals follow.</summary>
    Private Sub DataGridView2_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellValueChanged
        ' The cap applies only to an edit in the BillPayment column of a real row, so header
        ' events and the direct call from LoadDiagnosticBills skip it.
        If e IsNot Nothing AndAlso e.RowIndex >= 0 AndAlso DataGridView2.Columns(e.ColumnIndex).Name = "BillPayment" Then
            ' For example, paying 600 against a due of 400 sets the cell back to 400. Setting the
            ' cell raises this event again, and that inner call recomputes the totals.
            If Val(DataGridView2("BillPayment", e.RowIndex).Value) > Val(DataGridView2("BillDue", e.RowIndex).Value) Then DataGridView2("BillPayment", e.RowIndex).Value = Val(DataGridView2("BillDue", e.RowIndex).Value)
        End If
        ' The totals are rebuilt from every row on each change rather than adjusted.
        Dim Bill, Due, Payment As Double
        For Each Row As DataGridViewRow In DataGridView2.Rows
            If Row.IsNewRow Then Continue For
            ' The bill total is net of discount. For example, bills of 1000 and 500 with a
            ' discount of 100 show a total of 1400.
            Bill += Val(Row.Cells("Bill").Value & "") - Val(Row.Cells("BillDiscount").Value & "")
            Due += Val(Row.Cells("BillDue").Value & "")
            Payment += Val(Row.Cells("BillPayment").Value & "")
        Next
        LabelDiagnosticBill.Text = "Diagnostic Bill: " & Bill
        ' The due shown is what remains after the payments being entered. For example, dues of 400
        ' and 200 with 400 entered show 200.
        LabelDiagnosticDue.Text = "Diagnostic Due: " & (Due - Payment)
    End Sub

    ''' <summary>Pays the amounts entered against the diagnostic bills of the admission.</summary>
    Private Sub ButtonDiagnosticBillPay_Click(sender As Object, e As EventArgs) Handles ButtonDiagnosticBillPay.Click
        ' Only rows with a positive payment are paid, and the confirmation below totals just these
        ' rows.
        Dim Paying = DataGridView2.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow AndAlso Val(r.Cells("BillPayment").Value & "") > 0).ToList
        If Paying.Count = 0 Then
            MessageBox.Show("Enter the payment against a diagnostic bill", belnelor)
            Exit Sub
        End If
        If MessageBox.Show("Do you want to pay " & Paying.Sum(Function(r) Val(r.Cells("BillPayment").Value & "")) & "?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Try
            ' The connection is opened once before the loop and closed in Finally, whether the
            ' updates succeed or throw.
            Conn.Open()
            For Each Row As DataGridViewRow In Paying
                ' The entered amount is added to the registration's TotalPayment. Each row is its
                ' own update, matched by the row's TrackNo cell.
                ExecuteWith("update Registration set TotalPayment=coalesce(TotalPayment,0)+? where TrackNumber=?", Val(Row.Cells("BillPayment").Value & ""), Row.Cells("TrackNo").Value & "")
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            Exit Sub
        Finally
            Conn.Close()
        End Try
        MessageBox.Show("Paid", belnelor)
        ' The grid is cleared before reloading because LoadDiagnosticBills only adds rows. The
        ' reload shows the new Paid and due values and resets the payment cells to 0.
        DataGridView2.Rows.Clear()
        LoadDiagnosticBills()
    End Sub

    ''' <summary>A diagnostic service for the admitted patient is registered against this admission.</summary>
    Private Sub ButtonDiagnosticServiceAdd_Click(sender As Object, e As EventArgs) Handles ButtonDiagnosticServiceAdd.Click
        ' A service can only be added once a patient has been loaded for the track.
        If TextBoxPatientId.Text = "" Then Exit Sub
        Dim Registration As New PMS_AppointmentSinglePage
        ' The new form gets this admission's track number and opens as a child of the same MDI
        ' parent as this form.
        Registration.AdmissionTrack = TextBoxTrackNumber.Text
        Registration.MdiParent = Me.MdiParent
        Registration.Show()
    End Sub

    ''' <summary>Receives an advance for the admission; with print, its receipt follows.</summary>
    Private Function ReceiveAdvance() As Boolean
        ' The operator is Or, not OrElse, so both tests are always evaluated. Either one being
        ' true stops the entry.
        If TextBoxPatientId.Text = "" Or Val(TextBoxAdvance.Text) <= 0 Then
            MessageBox.Show("Enter an admitted patient's track number and the advance", belnelor)
            Return False
        End If
        If MessageBox.Show("Do you want to receive an advance of " & Val(TextBoxAdvance.Text) & "?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Return False
        ' A single timestamp is taken so the master row and its payment row carry the same time.
        Dim ReceivedOn As DateTime = Now
        Try
            Conn.Open()
            ' The master row records the advance with AccommodationFrom "Advance", which is the
            ' row ShowPaymentRecords lists by EntryOn.
            ExecuteWith("insert into AccommodationPaymentMaster (TrackNumber, EntryBy, EntryOn, AccommodationFrom, TotalPayment, Note, PaymentType, PaymentDetails) values (?,?,?,?,?,?,?,?)", TextBoxTrackNumber.Text, UserName, ReceivedOn, "Advance", Val(TextBoxAdvance.Text), TextBoxNote.Text, ComboBoxPaymentType.Text, TextBoxPaymentDetails.Text)
            ' The payment row uses the ChargeItem "Advance", which is what the advance total in
            ' TextBoxPatientId_TextChanged and the advance receipt filter select on.
            ExecuteWith("insert into AccommodationPayment (ReceivedOn, TrackNumber, AccommodationFrom, Amount, ReceivedBy, ChargeItem) values (?,?,?,?,?,?)", ReceivedOn, TextBoxTrackNumber.Text, "Advance", Val(TextBoxAdvance.Text), UserName, "Advance")
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            Return False
        Finally
            Conn.Close()
        End Try
        MessageBox.Show("Advance received", belnelor)
        ' Both TextChanged handlers are rerun directly to reload the form. The patient handler
        ' also empties TextBoxAdvance and refreshes the advance label.
        TextBoxTrackNumber_TextChanged(TextBoxTrackNumber, EventArgs.Empty)
        TextBoxPatientId_TextChanged(TextBoxPatientId, EventArgs.Empty)
        ' The payment record list is refreshed for the current date range so the new master row
        ' appears.
        ShowPaymentRecords(DTPPaymentDateFrom.Value.Date, CDate(DTPPaymentDateTo.Value.Date & " 23:59:59.999"))
        Return True
    End Function

    Private Sub ButtonAdvanceReceive_Click(sender As Object, e As EventArgs) Handles ButtonAdvanceReceive.Click
        ReceiveAdvance()
    End Sub

    Private Sub ButtonAdvanceReceivePrint_Click(sender As Object, e As EventArgs) Handles ButtonAdvanceReceivePrint.Click
        ' The receipt is printed only when ReceiveAdvance returns True, that is, when the user
        ' confirmed and both inserts succeeded.
        If ReceiveAdvance() Then ButtonAdvanceReceipt_Click(sender, e)
    End Sub

    ''' <summary>Shows the payments of the track that Condition picks, with the patient's name and the company.</summary>
    Private Sub PaymentReport(ByVal ReportFile As String, ByVal Condition As String, ByVal ParamArray Values() As Object)
        ' Condition is joined into the SQL text, while Values are passed in order to fill its "?"
        ' placeholders. The subqueries add each payment's patient name and the first company name.
        Dim Rows As DataTable = FillWith("IPDPaymentReport", "select TrackNumber, AccommodationFrom, ChargeItem, Amount, ReceivedOn, ReceivedBy, (select PatientName from Patient where PatientId=(select PatientID from Registration r where r.TrackNumber=p.TrackNumber)) as PatientName, (select top 1 COMPANY_NAME from Company) as COMPANY_NAME from AccommodationPayment p where " & Condition & " order by ReceivedOn", Values)
        If Rows.Rows.Count = 0 Then
            MessageBox.Show("No payment found", belnelor)
            Exit Sub
        End If
        ' The Pad and DoubleReceipt check box states are passed under those two names along with
        ' the rows.
        ShowReport(ReportFile, Rows, Me, "Pad", CheckBoxPad.Checked, "DoubleReceipt", CheckBoxDoubleReceipt.Checked)
    End Sub

    Private Sub ButtonAdvanceReceipt_Click(sender As Object, e As EventArgs) Handles ButtonAdvanceReceipt.Click
        ' The advance receipt lists every advance row of the track, not only the latest one.
        PaymentReport("CrystalReportPMS_IPD_AdvanceReceipt", "TrackNumber=? and ChargeItem='Advance'", TextBoxTrackNumber.Text)
    End Sub

    ''' <summary>The IPD bill of the track: every payment, advance and refund.</summary>
    Private Sub ButtonPrint_Click(sender As Object, e As EventArgs) Handles ButtonPrint.Click
        PaymentReport("CrystalReportPMSPatientIPDBill", "TrackNumber=?", TextBoxTrackNumber.Text)
    End Sub

    Private Sub ButtonPaymentReturnRecord_Click(sender As Object, e As EventArgs) Handles ButtonPaymentReturnRecord.Click
        ' The range runs from the start of the From date up to, but not including, the start of
        ' the day after the To date. For example, From and To both set to one day cover that whole
        ' day.
        PaymentReport("CrystalReportPMS_IPD_PaymentReturnRecord", "Amount<0 and ReceivedOn>=? and ReceivedOn<?", DTPPaymentDateFrom.Value.Date, DTPPaymentDateTo.Value.Date.AddDays(1))
    End Sub

    ''' <summary>Refunds the amounts entered in the return column, each as a negative payment of its charge item.</summary>
    Private Sub ButtonReturnPayment_Click(sender As Object, e As EventArgs) Handles ButtonReturnPayment.Click
        ' Only rows with a positive amount in CurrentReturn are refunded. A value above the row's
        ' net pay has already been reset to 0 by DataGridView1_CellValueChanged.
        Dim Returning = DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow AndAlso Val(r.Cells("CurrentReturn").Value & "") > 0).ToList
        If Returning.Count = 0 Then
            MessageBox.Show("Enter the amount to return against a paid item", belnelor)
            Exit Sub
        End If
        ' The amount confirmed is TextBoxCurrentTotalReturn, which DataGridView1_CellValueChanged
        ' keeps as the sum of the CurrentReturn cells.
        If MessageBox.Show("Do you want to return " & Val(TextBoxCurrentTotalReturn.Text) & "?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Dim ReturnedOn As DateTime = Now
        Try
            Conn.Open()
            For Each Row As DataGridViewRow In Returning
                Dim Item As String = Row.Cells("ChargeItem").Value & ""
                ' Each returned item gets its own master row with a negative TotalPayment, all
                ' sharing one timestamp.
                ExecuteWith("insert into AccommodationPaymentMaster (TrackNumber, EntryBy, EntryOn, AccommodationFrom, TotalPayment, Note, PaymentType, PaymentDetails) values (?,?,?,?,?,?,?,?)", TextBoxTrackNumber.Text, UserName, ReturnedOn, Item, -Val(Row.Cells("CurrentReturn").Value & ""), TextBoxReturnFor.Text, ComboBoxReturnPaymentType.Text, TextBoxReturnPaymentDetails.Text)
                ' The amount is stored negated. For example, returning 300 stores -300, which
                ' LoadPaidItems then counts under Returned, so the item's net pay drops by 300.
                ExecuteWith("insert into AccommodationPayment (ReceivedOn, TrackNumber, AccommodationFrom, Amount, ReceivedBy, ChargeItem, Note) values (?,?,?,?,?,?,?)", ReturnedOn, TextBoxTrackNumber.Text, Item, -Val(Row.Cells("CurrentReturn").Value & ""), UserName, Item, TextBoxReturnFor.Text)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            Exit Sub
        Finally
            Conn.Close()
        End Try
        MessageBox.Show("Returned", belnelor)
        ' Rerunning the handlers reloads the paid items with the new returns and clears the grids'
        ' entry cells.
        TextBoxTrackNumber_TextChanged(TextBoxTrackNumber, EventArgs.Empty)
        TextBoxPatientId_TextChanged(TextBoxPatientId, EventArgs.Empty)
    End Sub

    ''' <summary>What is paid and returned on the chosen item.</summary>
    Private Sub ComboBoxAccommodationFrom_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxAccommodationFrom.SelectedIndexChanged
        ' The totals are filtered by AccommodationFrom, not ChargeItem. The aggregate has no group
        ' by, so it always returns exactly one row, and coalesce makes it 0 and 0 when nothing
        ' matches.
        Dim Item As DataTable = FillWith("IPDItemPaid", "select coalesce(sum(case when Amount>0 then Amount else 0 end),0) as Paid, coalesce(sum(case when Amount<0 then -Amount else 0 end),0) as Returned from AccommodationPayment where TrackNumber=? and AccommodationFrom=?", TextBoxTrackNumber.Text, ComboBoxAccommodationFrom.Text)
        TextBoxPaid.Text = Item.Rows(0)("Paid")
        TextBoxReturn.Text = Item.Rows(0)("Returned")
        ' The due is recomputed because the paid and returned values changed.
        TextBoxPayment_TextChanged(TextBoxPayment, EventArgs.Empty)
    End Sub

    ''' <summary>The due left on the item's bill after what is paid and what is being paid now.</summary>
    Private Sub TextBoxPayment_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPayment.TextChanged
        ' The due is bill minus paid plus returned. For example, a bill of 5000 with 3000 paid and
        ' 500 returned leaves 2500.
        TextBoxDue.Text = Val(TextBoxBill.Text) - Val(TextBoxPaid.Text) + Val(TextBoxReturn.Text)
        ' Continuing the example, a payment of 3000 gives a current due of -500, which
        ' TextBoxCurrentDue_TextChanged shows in red.
        TextBoxCurrentDue.Text = Val(TextBoxDue.Text) - Val(TextBoxPayment.Text)
    End Sub

    ''' <summary>A payment above the due shows the due in red.</summary>
    Private Sub TextBoxCurrentDue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCurrentDue.TextChanged
        LabelCurrentDue.ForeColor = IIf(Val(TextBoxCurrentDue.Text) < 0, Color.Red, Color.Black)
        TextBoxCurrentDue.ForeColor = LabelCurrentDue.ForeColor
    End Sub

    Private Sub TextBoxPayment_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxPayment.KeyDown
        ' Pressing Enter in the payment box saves, as if the Save button were clicked.
        If e.KeyCode = Keys.Enter Then ButtonSave.PerformClick()
    End Sub

    ''' <summary>The choice is kept in the PMS settings for the next session.</summary>
    Private Sub CheckBoxAutoPrintIPDPayment_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAutoPrintIPDPayment.CheckedChanged
        ' Changes made while the form is not yet visible, such as setting the stored value at
        ' load, are not written back.
        If Not Me.Visible Then Exit Sub
        Try
            Conn.Open()
            ' The update has no where clause, so it sets the flag on every row of
            ' DefaultSettingPMS.
            ExecuteWith("update DefaultSettingPMS set AutoPrintIPDPayment=?", CheckBoxAutoPrintIPDPayment.Checked)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        Finally
            Conn.Close()
        End Try
    End Sub

    ''' <summary>Finds the patient's latest admitted track by the mobile number entered.</summary>
    Private Sub ButtonSearch_Click(sender As Object, e As EventArgs) Handles ButtonSearch.Click
        ' Only tracks that have an AccommodationAllocation row count as admitted, and descending
        ' order puts the highest track number first.
        Dim Found As DataTable = FillWith("IPDTrackFind", "select r.TrackNumber from Registration r inner join Patient p on r.PatientID=p.PatientId where p.PatientPhone2=? and exists (select TrackNumber from AccommodationAllocation a where a.TrackNumber=r.TrackNumber) order by r.TrackNumber desc", TextBoxMobile.Text)
        If Found.Rows.Count = 0 Then
            MessageBox.Show("No admitted patient found", belnelor)
            Exit Sub
        End If
        ' Setting the text raises the track box's TextChanged handler with the found track.
        TextBoxTrackNumber.Text = Found.Rows(0)("TrackNumber")
    End Sub

    Private Sub ButtonUpdatePatientInfo_Click(sender As Object, e As EventArgs) Handles ButtonUpdatePatientInfo.Click
        ' Nothing is updated until a patient has been loaded.
        If TextBoxPatientId.Text = "" Then Exit Sub
        If MessageBox.Show("Do you want to update patient info?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Try
            Conn.Open()
            ' The patient's details go to Patient by PatientID, and ward, bed and cabin go to the
            ' Registration row of the track.
            ExecuteWith("Update Patient set PatientName=?, PatientAddressLine1=?, PatientCity=?, PatientPhone2=?, PatientSex=? where PatientID=?", TextBoxPatientName.Text, TextBoxPatientAddress.Text, TextBoxPatientCity.Text, TextBoxMobile.Text, ComboBoxSex.Text, TextBoxPatientId.Text)
            ExecuteWith("Update Registration set Ward=?, Bed=?, Cabin=? where TrackNumber=?", TextBoxWard.Text, TextBoxBed.Text, TextBoxCabin.Text, TextBoxTrackNumber.Text)
            MessageBox.Show("Patient info updated.", belnelor)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        Finally
            Conn.Close()
        End Try
    End Sub
End Class
