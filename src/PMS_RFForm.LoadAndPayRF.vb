Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' Referral fee of one referrer (a doctor by Registration.ReferredBy, a care-of by
''' Registration.CareOf) over a period: each service registered for the referrer's patients with
''' its fee, commission percent, the referrer's share of the discount and the RF due, listed in
''' DataGridView1 from dsRF; ticked rows are paid into RFPaymentsDoctor, RFPaymentsCareof or (RF by
''' service type) RFPaymentsCareofServiceType.
''' </summary>
Partial Public Class PMS_RFForm
    Inherits System.Windows.Forms.Form

    Private Sub PMS_RFForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' With no calculation ticked, LoadRF would fall through to its card percent branch, so RF
        ' from service is made the default.
        If Not (RadioButtonRFfromService.Checked Or RadioButtonRFfromServiceType.Checked Or RadioButtonRFfromServiceCard.Checked Or RadioButtonRFfromCardCalculation.Checked) Then RadioButtonRFfromService.Checked = True
        If TextBoxRFDiscountHospitalPortionPercent.Text = "" Then TextBoxRFDiscountHospitalPortionPercent.Text = "100"
        ' The payment date starts at today; ButtonSave_Click writes this value into every payment
        ' row.
        DateTimePickerPaymentDate.Value = Now
    End Sub

    Private Sub PMS_RFForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ComboBoxRF.Focus()
    End Sub

    ''' <summary>The referrers of the chosen kind, listed by name.</summary>
    Private Sub ComboBoxRF_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxRF.SelectedIndexChanged
        Dim People As DataTable
        If ComboBoxRF.Text = "Doctor" Then
            ' The union adds a blank entry that sorts first by Name, so an empty choice is always
            ' offered and it yields an empty code. Any kind other than "Doctor" is treated as a
            ' care-of.
            People = FillWith("RFPeople", "select '' as Name, '' as Code union select Doctor_Name, DOCTOR_CODE from DoctorSetup order by Name")
        Else
            People = FillWith("RFPeople", "select '' as Name, '' as Code union select CAREOf_NAME, CAREOF_CODE from CareofSetup order by Name")
        End If
        ' The ComboBox does not allow Items to be cleared while a DataSource is bound, so the
        ' binding is dropped first.
        ComboBoxPersonName.DataSource = Nothing
        ComboBoxPersonName.Items.Clear()
        ComboBoxPersonName.DataSource = People.Copy
        ComboBoxPersonName.DisplayMember = "Name"
        ComboBoxPersonName.ValueMember = "Code"
        ' Clearing the code fires TextChanged, so LoadRF runs and stops at its empty code guard
        ' until a person is picked.
        TextBoxCode.Text = ""
    End Sub

    Private Sub ComboBoxPersonName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPersonName.SelectedIndexChanged
        ' Rebinding the DataSource raises this event with no item or with index -1, and this guard
        ' skips that case.
        If ComboBoxPersonName.DataSource Is Nothing Or ComboBoxPersonName.SelectedIndex < 0 Then Exit Sub
        ' Appending "" turns a DBNull code into an empty string. Setting the code fires
        ' TextChanged, which reloads the RF.
        TextBoxCode.Text = CType(ComboBoxPersonName.SelectedItem, DataRowView)("Code") & ""
    End Sub

    Private Sub TextBoxCode_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCode.TextChanged
        ' Every change of the code reloads, including each keystroke when the code is typed by
        ' hand.
        LoadRF()
    End Sub

    ''' <summary>Any setting the RF is worked out from lists it again.</summary>
    Private Sub RFSetting_Changed(sender As Object, e As EventArgs) Handles DTPFrom.ValueChanged, DTPTo.ValueChanged, CheckBoxPaid.CheckedChanged, CheckBoxDeductDiscount.CheckedChanged, CheckBoxAriaCodeWise.CheckedChanged, RadioButtonRFfromService.CheckedChanged, RadioButtonRFfromServiceType.CheckedChanged, RadioButtonRFfromServiceCard.CheckedChanged, RadioButtonRFfromCardCalculation.CheckedChanged
        ' A switch between radio buttons raises CheckedChanged on both of them, so only the newly
        ' checked one reloads. The list is worked out once per switch.
        If sender Is Nothing OrElse TypeOf sender IsNot RadioButton OrElse CType(sender, RadioButton).Checked Then LoadRF()
    End Sub

    ''' <summary>The payment table the RF of this referrer kind and calculation goes to, and the column its rows are told apart by.</summary>
    Private Function PaymentTable() As String()
        ' A doctor's RF always goes to the doctor table by service code, whatever calculation is
        ' ticked. Only a care-of by service type is kept per ServiceType.
        If ComboBoxRF.Text = "Doctor" Then Return {"RFPaymentsDoctor", "ServiceCode"}
        If RadioButtonRFfromServiceType.Checked Then Return {"RFPaymentsCareofServiceType", "ServiceType"}
        Return {"RFPaymentsCareof", "ServiceCode"}
    End Function

    ''' <summary>Works out the RF of every service of the referrer's patients in the period, unpaid ones or (Paid ticked) paid ones.</summary>
    Public Sub LoadRF()
        ClearObjects()
        ' The list is cleared before this guard runs, so an incomplete choice leaves it empty.
        If TextBoxCode.Text.Trim = "" Or ComboBoxRF.Text = "" Then Exit Sub
        Dim Payments() As String = PaymentTable()
        ' With Area Code Wise, a care-of is matched with like and a "%" appended at the call. For
        ' example, code "A1" matches CareOf "A1", "A10" and "A1B".
        Dim Referrer As String = IIf(ComboBoxRF.Text = "Doctor", "r.ReferredBy=?", IIf(CheckBoxAriaCodeWise.Checked, "r.CareOf like ?", "r.CareOf=?"))
        ' The query gives one row per registration item in the period. PaidRF sums the payments
        ' recorded for that track and service code (or service type); it is NULL when no payment
        ' exists. Alias t is the card facility row of the service type with no card type, and k is
        ' the row for the patient's own card type. CardP therefore falls back from k to t to 0.
        SqlText = "select r.TrackNumber, r.TrackDate, coalesce(p.PatientName,'') as PatientName, coalesce(d.Doctor_Name,'') as ReferBy, coalesce(c.CAREOf_NAME,'') as CareOf, coalesce(p.PatientAddressLine1,'') as Address, coalesce(r.CareOf,'') as AreaCode, i.Description as ServiceCode, coalesce(s.ServiceTitle, i.Description) as Service, coalesce(s.ServiceType,'') as ServiceType, coalesce(s.ServiceGroup,'') as ServiceGroup, coalesce(i.Amount,0) as Fee, coalesce(i.ItemDiscountAmount,0) as Discount, coalesce(r.TotalRegistrationCharge,0) as TotalBill, coalesce(r.TotalPayment,0) as Paid, coalesce(s.RF,'0') as ServiceRF, coalesce(t.AgentCommissionPercent,0) as TypeP, coalesce(k.AgentCommissionPercent, t.AgentCommissionPercent, 0) as CardP, coalesce(d.DOCTOR_REFERENCE_FEE,0) as DoctorP, " &
                  "(select sum(RFAmountPaid) from " & Payments(0) & " x where x.TrackNumber=r.TrackNumber and x." & Payments(1) & "=" & IIf(Payments(1) = "ServiceType", "s.ServiceType", "i.Description") & ") as PaidRF " &
                  "from Registration r inner join RegistrationItems i on i.TrackNumber=r.TrackNumber left outer join Patient p on p.PatientId=r.PatientID left outer join ServiceSetup s on s.ServiceCode=i.Description left outer join DoctorSetup d on d.DOCTOR_CODE=r.ReferredBy left outer join CareofSetup c on c.CAREOF_CODE=r.CareOf " &
                  "left outer join PatientHealthCardFacility t on t.ServiceType=s.ServiceType and coalesce(t.HealthCardType,'')='' left outer join PatientHealthCardFacility k on k.ServiceType=s.ServiceType and k.HealthCardType=p.HealthCardType " &
                  "where r.TrackDate>=? and r.TrackDate<? and " & Referrer & " order by r.TrackNumber, i.Description"
        ' The end date is moved one day on and compared with <, so the whole last day is included.
        ' For example, a 1st to 3rd range gives TrackDate >= 1st 00:00 and < 4th 00:00.
        Dim Items As DataTable = FillWith("RFItems", SqlText, DTPFrom.Value.Date, DTPTo.Value.Date.AddDays(1), TextBoxCode.Text & IIf(CheckBoxAriaCodeWise.Checked And ComboBoxRF.Text <> "Doctor", "%", ""))
        Dim RF As New DataTable("RF")
        ' PayRF comes first and is Boolean, so it becomes the grid's check box column when the
        ' columns are built.
        RF.Columns.Add("PayRF", GetType(Boolean))
        For Each Name As String In {"TrackNumber", "TrackDate", "PatientName", "ReferBy", "CareOf", "Address", "AreaCode", "ServiceCode", "Service", "ServiceType", "ServiceGroup"}
            RF.Columns.Add(Name, GetType(String))
        Next
        For Each Name As String In {"Fee", "RevisedFee", "RFDiscountBoth", "AgentCommP", "AgentCommT", "ExtraP", "TotalBill", "Paid", "Discount", "Extra", "RF"}
            RF.Columns.Add(Name, GetType(Double))
        Next
        ' The care-of portion is applied to the discount for both kinds of referrer, doctors
        ' included.
        Dim CareofPortion As Double = Val(TextBoxRFDiscountCareofPortionPercent.Text)
        For Each Item As DataRow In Items.Rows
            Dim IsPaid As Boolean = Not IsDBNull(Item("PaidRF"))
            ' With Paid ticked, only rows that have a payment are listed; otherwise only unpaid
            ' rows are listed. By service type, one payment marks every item of that type on the
            ' track as paid.
            If IsPaid <> CheckBoxPaid.Checked Then Continue For
            Dim Percent As Double
            ' By service type the default card percent is used. By service the ServiceSetup RF
            ' text goes through Val. Both card options use the patient's card percent.
            If RadioButtonRFfromServiceType.Checked Then
                Percent = Val(Item("TypeP") & "")
            ElseIf RadioButtonRFfromService.Checked Then
                Percent = Val(Item("ServiceRF") & "")
            Else
                Percent = Val(Item("CardP") & "")
            End If
            ' A doctor whose chosen percent is 0 falls back to the doctor's own reference fee
            ' percent.
            If ComboBoxRF.Text = "Doctor" And Percent = 0 Then Percent = Val(Item("DoctorP") & "")
            Dim Row As DataRow = RF.NewRow
            For Each Name As String In {"TrackNumber", "PatientName", "ReferBy", "CareOf", "Address", "AreaCode", "ServiceCode", "Service", "ServiceType", "ServiceGroup", "Fee", "TotalBill", "Paid", "Discount"}
                Row(Name) = Item(Name)
            Next
            ' TrackDate is stored as dd/MM/yyyy text, because every column in this group was
            ' created as String.
            Row("TrackDate") = Format(CDate(Item("TrackDate")), "dd/MM/yyyy")
            Row("PayRF") = False
            Row("RevisedFee") = Item("Fee") - IIf(CheckBoxDeductDiscount.Checked, Item("Discount"), 0)
            Row("AgentCommP") = Percent
            ' Worked example: Fee 1000, Discount 100, 10%. With Deduct Discount, RevisedFee is
            ' 900, the commission is 90, RFDiscountBoth is 0 and RF is 90. Without it, with a 50%
            ' care-of portion, the commission is 100, the share is 50 and RF is 50.
            Row("AgentCommT") = Math.Round(Row("RevisedFee") * Percent / 100, 2)
            ' Without Deduct Discount the referrer still bears its share of the discount.
            Row("RFDiscountBoth") = IIf(CheckBoxDeductDiscount.Checked, 0, Math.Round(Item("Discount") * CareofPortion / 100, 2))
            ' Extra and ExtraP are always 0 here, so they do not change RF.
            Row("ExtraP") = 0
            Row("Extra") = 0
            ' Paid rows show the amount already recorded. An unpaid RF is floored at 0 when the
            ' discount share exceeds the commission.
            Row("RF") = IIf(IsPaid, Item("PaidRF"), Math.Max(0, Row("AgentCommT") - Row("RFDiscountBoth") + Row("Extra")))
            RF.Rows.Add(Row)
        Next
        ' The RF table in dsRF is replaced, so both print previews read the latest list.
        If dsRF.Tables.Contains("RF") Then dsRF.Tables.Remove("RF")
        dsRF.Tables.Add(RF)
        ' Grid columns are built once, from the first RF table. Only PayRF and RF can be edited.
        If DataGridView1.Columns.Count = 0 Then
            For Each Column As DataColumn In RF.Columns
                Dim GridColumn As DataGridViewColumn = IIf(Column.DataType Is GetType(Boolean), New DataGridViewCheckBoxColumn, New DataGridViewTextBoxColumn)
                GridColumn.Name = Column.ColumnName
                GridColumn.HeaderText = Column.ColumnName
                GridColumn.ReadOnly = Column.ColumnName <> "PayRF" And Column.ColumnName <> "RF"
                DataGridView1.Columns.Add(GridColumn)
            Next
        End If
        For Each Row As DataRow In RF.Rows
            ' Rows are added unbound from each ItemArray. Ticks and hand-typed RF live only in the
            ' grid, and the previews read the computed values in dsRF.
            DataGridView1.Rows.Add(Row.ItemArray)
        Next
        SetTotalRF()
    End Sub

    ''' <summary>The total RF of the ticked rows.</summary>
    Private Sub SetTotalRF()
        Dim Total As Double = 0
        For Each Row As DataGridViewRow In DataGridView1.Rows
            ' Columns.Contains covers the time before the columns exist. Nothing or DBNull ticks
            ' are skipped, and RF text goes through Val.
            If DataGridView1.Columns.Contains("PayRF") AndAlso Row.Cells("PayRF").Value IsNot Nothing AndAlso Not IsDBNull(Row.Cells("PayRF").Value) AndAlso CBool(Row.Cells("PayRF").Value) Then Total += Val(Row.Cells("RF").Value & "")
        Next
        TextBoxTotalRF.Text = Total
    End Sub

    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' A header cell has row index -1 and needs no recount.
        If e.RowIndex < 0 Then Exit Sub
        SetTotalRF()
    End Sub

    ''' <summary>A tick is taken at once, so the total follows the click.</summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
        col = e.ColumnIndex
        ' Committing the check box at once makes CellValueChanged fire, which calls SetTotalRF.
        If DataGridView1.Columns(e.ColumnIndex).Name = "PayRF" Then DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    ''' <summary>An RF typed by hand takes digits and one point only.</summary>
    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        ' Editing controls are reused from cell to cell. The handler is removed first, so it never
        ' stacks and stays off the other columns.
        RemoveHandler e.Control.KeyPress, AddressOf RFCell_KeyPress
        If DataGridView1.CurrentCell.OwningColumn.Name = "RF" Then AddHandler e.Control.KeyPress, AddressOf RFCell_KeyPress
    End Sub

    Private Sub RFCell_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Digits, control keys such as Backspace and a single point are let through. For example,
        ' "12.5" can be typed, but a second "." is swallowed.
        If Not (Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Or (e.KeyChar = "."c And Not CType(sender, Control).Text.Contains("."))) Then e.Handled = True
    End Sub

    Private Sub LabelSelectAl_Click(sender As Object, e As EventArgs) Handles LabelSelectAl.Click
        If DataGridView1.Columns.Contains("PayRF") Then TickAll(DataGridView1, "PayRF", True)
        ' The total is recounted after ticking, even when there are no columns, which then gives
        ' 0.
        SetTotalRF()
    End Sub

    Private Sub LabelUnselectAll_Click(sender As Object, e As EventArgs) Handles LabelUnselectAll.Click
        If DataGridView1.Columns.Contains("PayRF") Then TickAll(DataGridView1, "PayRF", False)
        SetTotalRF()
    End Sub

    ''' <summary>Pays the RF of the ticked rows on the payment date.</summary>
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        ' A listing of paid RF cannot be paid again.
        If CheckBoxPaid.Checked Then
            MessageBox.Show("These RF are paid already", belnelor)
            Exit Sub
        End If
        ' Only ticked rows whose RF is above 0 are paid; a ticked row with zero RF is skipped.
        Dim Paying = DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Cells("PayRF").Value IsNot Nothing AndAlso Not IsDBNull(r.Cells("PayRF").Value) AndAlso CBool(r.Cells("PayRF").Value) AndAlso Val(r.Cells("RF").Value & "") > 0).ToList
        If Paying.Count = 0 Then
            MessageBox.Show("Tick the RF to pay", belnelor)
            Exit Sub
        End If
        If MessageBox.Show("Do you want to pay RF " & Paying.Sum(Function(r) Val(r.Cells("RF").Value & "")) & "?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Dim Payments() As String = PaymentTable()
        Try
            ' One connection is opened for all the inserts. Each row writes its track, the payment
            ' date, the RF and either its ServiceCode or its ServiceType cell. Rows inserted
            ' before an exception stay stored, and the catch skips the reload.
            Conn.Open()
            For Each Row As DataGridViewRow In Paying
                ExecuteWith("insert into " & Payments(0) & " (TrackNumber, PaymentDate, RFAmountPaid, " & Payments(1) & ") values (?,?,?,?)", Row.Cells("TrackNumber").Value & "", DateTimePickerPaymentDate.Value, Val(Row.Cells("RF").Value & ""), Row.Cells(Payments(1)).Value & "")
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            Exit Sub
        Finally
            ' Finally also runs on the Exit Sub in the catch, so the connection is closed on both
            ' paths.
            Conn.Close()
        End Try
        MessageBox.Show("Paid", belnelor)
        ' After the reload, the newly paid rows have PaidRF and drop out of the unpaid list.
        LoadRF()
    End Sub

    ''' <summary>The listed RF rows, one per service.</summary>
    Private Sub ButtonPrintPreview_Click(sender As Object, e As EventArgs) Handles ButtonPrintPreview.Click
        ' The preview needs a loaded RF table that has at least one row.
        If Not dsRF.Tables.Contains("RF") OrElse dsRF.Tables("RF").Rows.Count = 0 Then
            MessageBox.Show("No Records", belnelor)
            Exit Sub
        End If
        ' The report depends on the referrer kind. The care-of portion is passed for either kind.
        ShowReport(IIf(ComboBoxRF.Text = "Doctor", "CrystalReportPMSRFPaymentsDoctors", "CrystalReportPMSRFCareofAreaWise"), dsRF.Tables("RF"), Me, "DateFrom", DTPFrom.Value.Date, "DateTo", DTPTo.Value.Date, "RFDiscountCareofPortionPercent", Val(TextBoxRFDiscountCareofPortionPercent.Text))
    End Sub

    ''' <summary>The listed RF summed by service type, or by service group with Service Group Wise.</summary>
    Private Sub ButtonPreviewSummary_Click(sender As Object, e As EventArgs) Handles ButtonPreviewSummary.Click
        If Not dsRF.Tables.Contains("RF") OrElse dsRF.Tables("RF").Rows.Count = 0 Then
            MessageBox.Show("No Records", belnelor)
            Exit Sub
        End If
        ' Grouping uses the text of ServiceGroup or ServiceType, so a missing value falls into the
        ' "" group.
        Dim GroupBy As String = IIf(CheckBoxGroupWise.Checked, "ServiceGroup", "ServiceType")
        Dim Summary As New DataTable("RFSummary")
        Summary.Columns.Add("ReferBy") : Summary.Columns.Add("CareOf") : Summary.Columns.Add(GroupBy)
        For Each Name As String In {"Services", "Fee", "Discount", "AgentCommT", "RFDiscountBoth", "RF"}
            Summary.Columns.Add(Name, GetType(Double))
        Next
        For Each Group In dsRF.Tables("RF").Rows.Cast(Of DataRow).GroupBy(Function(r) r(GroupBy) & "")
            ' ReferBy and CareOf are taken from each group's first row. Worked example: three
            ' "Lab" rows with fees 500, 300 and 200 give Services 3 and Fee 1000.
            Summary.Rows.Add(Group.First()("ReferBy"), Group.First()("CareOf"), Group.Key, Group.Count, Group.Sum(Function(r) CDbl(r("Fee"))), Group.Sum(Function(r) CDbl(r("Discount"))), Group.Sum(Function(r) CDbl(r("AgentCommT"))), Group.Sum(Function(r) CDbl(r("RFDiscountBoth"))), Group.Sum(Function(r) CDbl(r("RF"))))
        Next
        ShowReport(IIf(CheckBoxGroupWise.Checked, "CrystalReportPMSRFCareofServiceGroupWise", "CrystalReportPMSRFCareofSummaryAreaWise"), Summary, Me, "DateFrom", DTPFrom.Value.Date, "DateTo", DTPTo.Value.Date)
    End Sub

    ''' <summary>The care-of commission of the period in detail, area by area (spPatientRFCareOfAreaWise).</summary>
    Private Sub ButtonCommissionReport_Click(sender As Object, e As EventArgs) Handles ButtonCommissionReport.Click
        Try
            ' The stored procedure gets only the dates and the portion text, not the chosen
            ' referrer. The end is set to 23:59:59 of the last day, so that whole day is covered.
            Dim Rows As DataTable = FillWith("Reports", "exec spPatientRFCareOfAreaWise ?,?,?", DTPFrom.Value.Date, CDate(DTPTo.Value.Date & " 23:59:59.000"), TextBoxRFDiscountCareofPortionPercent.Text)
            If Rows.Rows.Count < 1 Then
                MessageBox.Show("There is no record", belnelor)
                Exit Sub
            End If
            ' The same area-wise report as the care-of print preview is used, fed with the
            ' procedure's rows.
            ShowReport("CrystalReportPMSRFCareofAreaWise", Rows, Me, "DateFrom", DTPFrom.Value.Date, "DateTo", DTPTo.Value.Date)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
End Class
