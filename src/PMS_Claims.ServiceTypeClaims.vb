Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' Claims against a track's bill: DataGridView2 lists the bill by service type
''' (RegistrationPaymentOnServiceType) with what is paid and due; the amount claimed on each, typed
''' through TextBoxServiceTypeAmount laid over the Claim cell, is saved to PatientClaims and listed
''' in DataGridViewClaims, from where a claim is printed or deleted.
''' </summary>
Partial Public Class PMS_Claims
    Inherits System.Windows.Forms.Form

    ''' <summary>The DataGridView2 row whose Claim cell TextBoxServiceTypeAmount edits, or -1.</summary>
    Private claimRow As Integer = -1
    ''' <summary>
    ''' Guards the discount amount and percent boxes so that each TextChanged handler can write the
    ''' other box without the other handler writing back and looping.
    ''' </summary>
    Private settingDiscount As Boolean = False

    ''' <summary>
    ''' Hides the overlay until a Claim cell is edited. Val turns an empty or missing limit into 0,
    ''' so with no limit row any positive percent counts as over the limit.
    ''' </summary>
    Private Sub PMS_Claims_Load(sender As Object, e As EventArgs) Handles Me.Load
        TextBoxServiceTypeAmount.Visible = False
        TextBoxMaxDiscountLimit.Text = Val(GetSingleData("PatientUserDiscountLimit", "OverallDiscountLimitP", "select top 1 OverallDiscountLimitP from PatientUserDiscountLimit where UserName='" & Replace(UserName, "'", "''") & "' and ServiceFor='Diagnostic'"))
    End Sub

    ''' <summary>
    ''' Focus is set in Shown rather than Load because the form is visible by then and the box can
    ''' take focus.
    ''' </summary>
    Private Sub PMS_Claims_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        TextBoxTrackNumber.Focus()
    End Sub

    ''' <summary>A track of 8 characters or more brings its patient, bill, services, payments and claims.</summary>
    Private Sub TextBoxTrackNumber_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTrackNumber.TextChanged
        ' Each change clears everything first, so a short or unmatched track leaves the form blank
        ' rather than showing the previous track's figures.
        DataGridView1.Rows.Clear() : DataGridView2.Rows.Clear() : DataGridViewClaims.Rows.Clear() : DataGridViewRegistrationPayment.Rows.Clear()
        For Each Box As TextBox In {TextBoxInvoiceAmount, TextBoxDiscountAmount, TextBoxAmountPaid, TextBoxClaimAmount, TextBoxAmountDue}
            Box.Text = ""
        Next
        ' The handler runs on every keystroke, and no query runs until at least eight characters
        ' are typed.
        If Len(TextBoxTrackNumber.Text) < 8 Then Exit Sub
        ' The "?" marker takes the track number by position. The coalesce calls give null money
        ' columns a value of 0 and a null care-of an empty string.
        Dim Track As DataTable = FillWith("ClaimTrack", "select PatientID, TrackDate, coalesce(TotalRegistrationCharge,0) as Bill, coalesce(DiscountAmount,0) as Discount, coalesce(TotalPayment,0) as Paid, coalesce(CareOf,'') as CareOf from Registration where TrackNumber=?", TextBoxTrackNumber.Text)
        If Track.Rows.Count = 0 Then Exit Sub
        With Track.Rows(0)
            ' Setting Text to its current value raises no TextChanged. Blanking it first makes the
            ' patient lookup run again when the same patient ID returns. The blank value runs no
            ' query because that handler returns on an empty box.
            TextBoxPatientId.Text = ""
            ' Appending "" turns a null PatientID into an empty string.
            TextBoxPatientId.Text = .Item("PatientID") & ""
            ' A null or non-date TrackDate leaves the picker at its current value.
            If IsDate(.Item("TrackDate")) Then DateTimePickerTrackDate.Value = .Item("TrackDate")
            TextBoxCareOf.Text = .Item("CareOf")
            TextBoxInvoiceAmount.Text = .Item("Bill")
            TextBoxAmountPaid.Text = .Item("Paid")
            ' The discount is set last because its TextChanged computes the percent and the amount
            ' due, and both need the invoice and paid amounts already filled.
            TextBoxDiscountAmount.Text = .Item("Discount")
        End With
        ' Each query alias is copied into the DataGridView1 column of the same name, so the two
        ' sets of names must match.
        For Each Item As DataRow In FillWith("ClaimItems", "select JobType, Description, coalesce(Amount,0) as Amount, AppointmentDate, coalesce(AppointmentTime,'') as AppointmentTime from RegistrationItems where TrackNumber=?", TextBoxTrackNumber.Text).Rows
            Dim r As Integer = DataGridView1.Rows.Add()
            For Each Column As String In {"JobType", "Description", "Amount", "AppointmentDate", "AppointmentTime"}
                DataGridView1(Column, r).Value = Item(Column)
            Next
        Next
        ' PaymentOn fills two cells: the stored value, and its time shown as hours and minutes
        ' with AM or PM.
        For Each Payment As DataRow In FillWith("ClaimPayments", "select PaymentOn, coalesce(PaymentAmount,0) as PaymentAmount, EntryBy from RegistrationPayments where TrackNumber=? order by PaymentOn", TextBoxTrackNumber.Text).Rows
            DataGridViewRegistrationPayment.Rows.Add(Payment("PaymentOn"), Format(CDate(Payment("PaymentOn")), "hh:mm tt"), Payment("PaymentAmount"), Payment("EntryBy"))
        Next
        LoadServiceTypes()
        LoadClaims()
    End Sub

    ''' <summary>The bill by service type with what is paid, claimed already and due.</summary>
    Private Sub LoadServiceTypes()
        DataGridView2.Rows.Clear()
        ' Earlier claims count with their discounts. DiscountLimit is the user's highest limit for
        ' that service type, or '0' when there is none. UserName is passed before the track number
        ' because its "?" comes first in the text.
        Dim Services As DataTable = FillWith("ClaimServiceTypes", "select s.ServiceType, sum(coalesce(s.ServiceQuantity,0)) as ServiceQuantity, sum(coalesce(s.Bill,0)) as Bill, sum(coalesce(s.Discount,0)) as Discount, sum(coalesce(s.Payment,0)) as Paid, coalesce((select sum(ClaimAmount + coalesce(Discount,0)) from PatientClaims c where c.TrackNumber=s.TrackNumber and c.ServiceType=s.ServiceType),0) as Claimed, coalesce((select max(DiscountLimitP) from PatientUserDiscountLimit l where l.UserName=? and l.ServiceType=s.ServiceType),'0') as DiscountLimit from RegistrationPaymentOnServiceType s where s.TrackNumber=? group by s.TrackNumber, s.ServiceType", UserName, TextBoxTrackNumber.Text)
        For Each Row As DataRow In Services.Rows
            ' Values go in by position, so they must follow the grid's column order. The due is
            ' the bill less its discount, payments and earlier claims. For example, a bill of 1000
            ' with 100 discount, 500 paid and 200 claimed shows 200 due.
            DataGridView2.Rows.Add(Row("ServiceType"), Row("ServiceQuantity"), Row("Bill"), Row("Discount"), 0, Row("Paid"), Row("Bill") - Row("Discount") - Row("Paid") - Row("Claimed"), 0, Val(Row("DiscountLimit") & ""), 0)
        Next
    End Sub

    ''' <summary>
    ''' Lists the track's saved claims oldest first. Save and delete call it again so the list shows
    ''' the stored rows.
    ''' </summary>
    Private Sub LoadClaims()
        DataGridViewClaims.Rows.Clear()
        For Each Row As DataRow In FillWith("PatientClaimsList", "select ClaimDate, ServiceType, ClaimAmount, ClaimNote from PatientClaims where TrackNumber=? order by ClaimDate", TextBoxTrackNumber.Text).Rows
            DataGridViewClaims.Rows.Add(Row("ClaimDate"), Row("ServiceType"), Row("ClaimAmount"), Row("ClaimNote"))
        Next
    End Sub

    ''' <summary>A claim or discount is held to the service's due and the discount to its limit; the totals follow.</summary>
    Private Sub DataGridView2_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellValueChanged
        ' Header cells (row -1) and the grid's blank new row are ignored.
        If e.RowIndex < 0 OrElse DataGridView2.Rows(e.RowIndex).IsNewRow Then Exit Sub
        With DataGridView2.Rows(e.RowIndex)
            Dim Column As String = DataGridView2.Columns(e.ColumnIndex).Name
            ' The percent is computed only when the bill is positive, which avoids a division by
            ' zero. For example, 50 off 400 gives 12.5. If the limit is 10, the discount is reset
            ' to 0, which raises this handler again with 0 and then refreshes the totals.
            If Column = "Discount" And Val(.Cells("Bill").Value & "") > 0 Then
                .Cells("GivenDiscountPercent").Value = Math.Round(Val(.Cells("Discount").Value & "") * 100 / Val(.Cells("Bill").Value & ""), 2)
                If Val(.Cells("GivenDiscountPercent").Value & "") > Val(.Cells("DiscountPercentLimit").Value & "") Then
                    MessageBox.Show("The discount is above your limit of " & Val(.Cells("DiscountPercentLimit").Value & "") & "%", belnelor)
                    .Cells("Discount").Value = 0
                    Exit Sub
                End If
            End If
            ' Claim plus discount may not exceed DuePayment. The changed cell is cut to what is
            ' left after the other cell, and never below 0. For example, with 300 due and 100
            ' discount, a claim of 250 becomes 200. That write raises this handler again, which
            ' passes the check and sums the totals, so this pass exits.
            If Column = "Claim" Or Column = "Discount" Then
                If Val(.Cells("Claim").Value & "") + Val(.Cells("Discount").Value & "") > Val(.Cells("DuePayment").Value & "") Then
                    .Cells(Column).Value = Math.Max(0, Val(.Cells("DuePayment").Value & "") - Val(.Cells(IIf(Column = "Claim", "Discount", "Claim")).Value & ""))
                    Exit Sub
                End If
            End If
        End With
        ' The sum goes to TextBoxClaimAmount, whose TextChanged recomputes the amount due.
        Dim Claim As Double = 0
        For Each Row As DataGridViewRow In DataGridView2.Rows
            If Not Row.IsNewRow Then Claim += Val(Row.Cells("Claim").Value & "")
        Next
        TextBoxClaimAmount.Text = Claim
    End Sub

    ''' <summary>The claim of a service is typed in TextBoxServiceTypeAmount laid over its cell.</summary>
    Private Sub DataGridView2_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView2.EditingControlShowing
        ' Only the Claim column gets the overlay. Other columns use the grid's own editor.
        If DataGridView2.CurrentCell.OwningColumn.Name <> "Claim" Then Exit Sub
        ' The row is remembered so that SetClaimCell writes the typed value back to the row that
        ' was edited.
        claimRow = DataGridView2.CurrentCell.RowIndex
        Dim Rect As Rectangle = DataGridView2.GetCellDisplayRectangle(DataGridView2.CurrentCell.ColumnIndex, claimRow, False)
        ' With the grid as parent, the cell rectangle (in grid coordinates) places the box exactly
        ' over the cell.
        TextBoxServiceTypeAmount.Parent = DataGridView2
        TextBoxServiceTypeAmount.SetBounds(Rect.X, Rect.Y, Rect.Width, Rect.Height)
        TextBoxServiceTypeAmount.Text = DataGridView2.CurrentCell.Value & ""
        TextBoxServiceTypeAmount.Visible = True
        TextBoxServiceTypeAmount.Focus()
    End Sub

    ''' <summary>
    ''' Commits the overlay's value to its Claim cell. claimRow is cleared before the box is hidden
    ''' because hiding the focused box raises LostFocus, which calls this method again. That call
    ''' then finds -1 and returns.
    ''' </summary>
    Private Sub SetClaimCell()
        ' Catches rows cleared since editing began, for example by loading another track.
        If claimRow < 0 Or claimRow >= DataGridView2.Rows.Count Then Exit Sub
        Dim Row As Integer = claimRow
        claimRow = -1
        TextBoxServiceTypeAmount.Visible = False
        ' Ends the grid's own edit so its editor does not later write its stale text over the
        ' value set next. An empty box gives 0 through Val, and the write raises CellValueChanged,
        ' which applies the caps.
        DataGridView2.EndEdit()
        DataGridView2("Claim", Row).Value = Val(TextBoxServiceTypeAmount.Text)
    End Sub

    Private Sub TextBoxServiceTypeAmount_GotFocus(sender As Object, e As EventArgs) Handles TextBoxServiceTypeAmount.GotFocus
        ' Selecting all text lets the first keystroke replace the old amount.
        TextBoxServiceTypeAmount.SelectAll()
    End Sub

    Private Sub TextBoxServiceTypeAmount_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxServiceTypeAmount.KeyDown
        ' Enter commits the value. Escape only hides the box, and claimRow is cleared first so the
        ' LostFocus raised by hiding commits nothing.
        If e.KeyCode = Keys.Enter Then SetClaimCell()
        If e.KeyCode = Keys.Escape Then
            claimRow = -1
            TextBoxServiceTypeAmount.Visible = False
        End If
    End Sub

    Private Sub TextBoxServiceTypeAmount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxServiceTypeAmount.KeyPress
        ' Accepts only digits, control keys such as Backspace, and one decimal point. For example,
        ' "12.5" can be typed, but a second "." is dropped.
        If Not (Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Or (e.KeyChar = "."c And Not TextBoxServiceTypeAmount.Text.Contains("."))) Then e.Handled = True
    End Sub

    Private Sub TextBoxServiceTypeAmount_LostFocus(sender As Object, e As EventArgs) Handles TextBoxServiceTypeAmount.LostFocus
        ' Leaving the box commits whatever was typed.
        SetClaimCell()
    End Sub

    ''' <summary>A claim typed above the service's due is cut to the due.</summary>
    Private Sub TextBoxServiceTypeAmount_TextChanged(sender As Object, e As EventArgs) Handles TextBoxServiceTypeAmount.TextChanged
        ' This cap takes the row's discount off DuePayment. For example, with 300 due and 50
        ' discount, typing 400 becomes 250. Setting the text raises this handler again, and the
        ' new value then passes.
        If claimRow < 0 OrElse claimRow >= DataGridView2.Rows.Count Then Exit Sub
        Dim Due As Double = Val(DataGridView2("DuePayment", claimRow).Value & "") - Val(DataGridView2("Discount", claimRow).Value & "")
        If Val(TextBoxServiceTypeAmount.Text) > Due Then TextBoxServiceTypeAmount.Text = Due
    End Sub

    Private Sub DataGridView2_Scroll(sender As Object, e As ScrollEventArgs) Handles DataGridView2.Scroll
        ' Scrolling would leave the overlay over the wrong cell, so the value is committed and the
        ' box hidden.
        SetClaimCell()
    End Sub

    Private Sub DataGridView2_Sorted(sender As Object, e As EventArgs) Handles DataGridView2.Sorted
        ' Sorting moves rows under the overlay, so the pending value is committed to its row
        ' before the order is used.
        SetClaimCell()
    End Sub

    ''' <summary>What is left due once paid, discounted and claimed.</summary>
    Private Sub SetAmountDue()
        ' Empty boxes count as 0 through Val. For example, an invoice of 1000 with 100 discount,
        ' 500 paid and 200 claimed leaves 200 due.
        TextBoxAmountDue.Text = Val(TextBoxInvoiceAmount.Text) - Val(TextBoxDiscountAmount.Text) - Val(TextBoxAmountPaid.Text) - Val(TextBoxClaimAmount.Text)
    End Sub

    Private Sub TextBoxClaimAmount_TextChanged(sender As Object, e As EventArgs) Handles TextBoxClaimAmount.TextChanged
        SetAmountDue()
    End Sub

    Private Sub TextBoxAmountDue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxAmountDue.TextChanged
        ' Red shows money still owed. Zero or a negative amount shows black.
        LabelDue.Text = "Due: " & Val(TextBoxAmountDue.Text)
        LabelDue.ForeColor = IIf(Val(TextBoxAmountDue.Text) > 0, Color.Red, Color.Black)
    End Sub

    Private Sub TextBoxDiscountAmount_GotFocus(sender As Object, e As EventArgs) Handles TextBoxDiscountAmount.GotFocus
        TextBoxDiscountAmount.SelectAll()
    End Sub

    Private Sub TextBoxDiscountAmount_TextChanged(sender As Object, e As EventArgs) Handles TextBoxDiscountAmount.TextChanged
        ' An amount typed by the user updates the percent. An amount written by the percent
        ' handler skips this step, so the percent is not rounded back. For example, 150 off 1000
        ' gives 15. The amount due is recomputed in both cases.
        If Not settingDiscount Then
            settingDiscount = True
            TextBoxDiscountPercent.Text = IIf(Val(TextBoxInvoiceAmount.Text) > 0, Math.Round(Val(TextBoxDiscountAmount.Text) * 100 / Math.Max(Val(TextBoxInvoiceAmount.Text), 1), 2), 0)
            settingDiscount = False
        End If
        SetAmountDue()
    End Sub

    ''' <summary>A percent sets the discount amount of the bill, up to the user's overall limit.</summary>
    Private Sub TextBoxDiscountPercent_TextChanged(sender As Object, e As EventArgs) Handles TextBoxDiscountPercent.TextChanged
        ' Skips the change when the amount handler wrote this box.
        If settingDiscount Then Exit Sub
        ' A percent above the limit is replaced by the limit. This raises the handler again, which
        ' then sets the amount. For example, with a limit of 10, typing 15 on a 1000 bill gives
        ' 10% and 100.
        If Val(TextBoxDiscountPercent.Text) > Val(TextBoxMaxDiscountLimit.Text) Then
            MessageBox.Show("The discount is above your limit of " & Val(TextBoxMaxDiscountLimit.Text) & "%", belnelor)
            TextBoxDiscountPercent.Text = Val(TextBoxMaxDiscountLimit.Text)
            Exit Sub
        End If
        settingDiscount = True
        ' Writing the amount raises its handler. The flag keeps that handler from rewriting the
        ' percent, but the amount due is still updated.
        TextBoxDiscountAmount.Text = Math.Round(Val(TextBoxInvoiceAmount.Text) * Val(TextBoxDiscountPercent.Text) / 100, 2)
        settingDiscount = False
    End Sub

    ''' <summary>Saves the claim typed against each service type.</summary>
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        ' Commits any value still open in the overlay before the grid is read.
        SetClaimCell()
        ' A row is saved when its claim or its discount is positive, so a row with only a discount
        ' is saved too.
        Dim Claims = DataGridView2.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow AndAlso Val(r.Cells("Claim").Value & "") + Val(r.Cells("Discount").Value & "") > 0).ToList
        If TextBoxPatientId.Text = "" Or Claims.Count = 0 Then
            MessageBox.Show("Enter a track number and the claim against its services", belnelor)
            Exit Sub
        End If
        ' The confirmation shows the claim total only, without the discounts.
        If MessageBox.Show("Do you want to save the claim of " & Claims.Sum(Function(r) Val(r.Cells("Claim").Value & "")) & "?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' Every row in one save shares this timestamp. Delete finds a claim by track, claim date
        ' and service type.
        Dim ClaimDate As DateTime = Now
        Try
            ' The connection is opened once for all inserts. Finally closes it on success and also
            ' when Catch exits early.
            Conn.Open()
            For Each Row As DataGridViewRow In Claims
                ExecuteWith("insert into PatientClaims (TrackNumber, ClaimDate, ServiceType, ClaimAmount, Discount, ClaimNote, EntryBy) values (?,?,?,?,?,?,?)", TextBoxTrackNumber.Text, ClaimDate, Row.Cells("ServiceType").Value & "", Val(Row.Cells("Claim").Value & ""), Val(Row.Cells("Discount").Value & ""), TextBoxNote.Text, UserName)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            Exit Sub
        Finally
            Conn.Close()
        End Try
        MessageBox.Show("Saved", belnelor)
        ' Reloading picks up the new claims in each service's due and in the claim list.
        LoadServiceTypes()
        LoadClaims()
        ' Clearing the total raises its TextChanged, so the amount due is recomputed without the
        ' saved claims.
        TextBoxClaimAmount.Text = ""
        If CheckBoxAutometicPrint.Checked Then ButtonPrint.PerformClick()
    End Sub

    ''' <summary>Deletes the claim selected in DataGridViewClaims.</summary>
    Private Sub ButtonDeleteClaim_Click(sender As Object, e As EventArgs) Handles ButtonDeleteClaim.Click
        ' Nothing is deleted when no saved claim row is selected.
        If DataGridViewClaims.CurrentRow Is Nothing OrElse DataGridViewClaims.CurrentRow.IsNewRow Then
            MessageBox.Show("Select the claim to delete", belnelor)
            Exit Sub
        End If
        With DataGridViewClaims.CurrentRow
            If MessageBox.Show("Do you want to delete the claim of " & .Cells("ClaimAmount").Value & " on " & .Cells("ClaimServiceType").Value & "?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
            Try
                Conn.Open()
                ' The three values match what a save writes, since one save stores each service
                ' type once under a shared date.
                ExecuteWith("delete from PatientClaims where TrackNumber=? and ClaimDate=? and ServiceType=?", TextBoxTrackNumber.Text, .Cells("ClaimDate").Value, .Cells("ClaimServiceType").Value & "")
            Catch ex As Exception
                MessageBox.Show(ex.Message, belnelor)
                Exit Sub
            Finally
                Conn.Close()
            End Try
        End With
        MessageBox.Show("Deleted", belnelor)
        LoadServiceTypes()
        LoadClaims()
    End Sub

    ''' <summary>The track's claims with the patient and bill.</summary>
    Private Sub ButtonPrint_Click(sender As Object, e As EventArgs) Handles ButtonPrint.Click
        ' The inner join needs the registration row, while the left join still prints claims whose
        ' patient row is missing. Each row carries the first company name.
        Dim Rows As DataTable = FillWith("PatientClaimsReport", "select c.TrackNumber, c.ClaimDate, c.ServiceType, c.ClaimAmount, c.Discount, c.ClaimNote, c.EntryBy, p.PatientName, p.PatientAddressLine1, p.PatientPhone2, r.TrackDate, r.TotalRegistrationCharge, r.DiscountAmount, r.TotalPayment, (select top 1 COMPANY_NAME from Company) as COMPANY_NAME from PatientClaims c inner join Registration r on r.TrackNumber=c.TrackNumber left outer join Patient p on p.PatientId=r.PatientID where c.TrackNumber=? order by c.ClaimDate", TextBoxTrackNumber.Text)
        If Rows.Rows.Count = 0 Then
            MessageBox.Show("No claim found", belnelor)
            Exit Sub
        End If
        ' The report options follow the report name and data as name and value pairs, taken from
        ' the check boxes.
        ShowReport("CrystalReportPMSPatientClaim", Rows, Me, "Pad", CheckBoxPad.Checked, "GovtFormat", CheckBoxGovtFormat.Checked, "HideReferBy", CheckBoxHideReferby.Checked)
    End Sub

    ''' <summary>Finds the latest track of the patient whose ID, name or phone holds the search text.</summary>
    Private Sub ButtonSearch_Click(sender As Object, e As EventArgs) Handles ButtonSearch.Click
        ' The same text is bound three times because each "?" takes its own parameter. The % on
        ' both sides makes each a contains match.
        Dim Found As DataTable = FillWith("ClaimTrackFind", "select r.TrackNumber from Registration r inner join Patient p on r.PatientID=p.PatientId where p.PatientId like ? or p.PatientName like ? or p.PatientPhone2 like ? order by r.TrackNumber desc", "%" & TextBoxSearchValue.Text & "%", "%" & TextBoxSearchValue.Text & "%", "%" & TextBoxSearchValue.Text & "%")
        If Found.Rows.Count = 0 Then
            MessageBox.Show("No patient found", belnelor)
            Exit Sub
        End If
        ' Descending order puts the highest track number first. Setting the box loads that track
        ' through its TextChanged.
        TextBoxTrackNumber.Text = Found.Rows(0)("TrackNumber")
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' Both sides are upper-cased and wrapped in "*", which gives a contains match that ignores
        ' case. Rows are filtered on the column last clicked in DataGridView1.
        Dim t As String = "*" + TextBoxSearchValue.Text.ToUpper + "*"
        Try
            For r As Integer = 0 To DataGridView1.Rows.Count - 1
                If DataGridView1.Rows(r).IsNewRow Then Continue For
                DataGridView1.Rows(r).Visible = (DataGridView1.Item(col, r).Value & "").ToString.ToUpper Like t
            Next
        Catch ex As ArgumentException
            ' An unclosed "[" is not yet a valid pattern; the rows stay as they are.
        End Try
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Clicks on headers (index -1) do not change the search column.
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Exit Sub
        col = e.ColumnIndex
        GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(e.ColumnIndex).HeaderText
    End Sub

    Private Sub ButtonUpdatePatientInfo_Click(sender As Object, e As EventArgs) Handles ButtonUpdatePatientInfo.Click
        ' One connection serves both updates. Each value is bound in the order of its "?" marker.
        If TextBoxPatientId.Text = "" Then Exit Sub
        If MessageBox.Show("Do you want to update patient info?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Try
            Conn.Open()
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
