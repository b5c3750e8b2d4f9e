Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class PMS_AccommodationPayment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the admitted patient of the typed track (one with an accommodation allocation), the
    ''' total paid on it so far and the active charge items a payment can be taken for.
    ''' </summary>
    Private Sub TextBoxTrackNumber_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTrackNumber.TextChanged
        ' Runs on every change of the track text, so each keystroke queries again; a partial track
        ' number finds no row and blanks the boxes.
        Try
            ' TotalPaid sums every master payment of the track and falls back to 0 through
            ' coalesce when there is none; the EXISTS test drops registrations with no
            ' accommodation allocation, so such a track shows as not found.
            SqlText = "select r.PatientID, PatientName, PatientPhone2, PatientAddressLine1, PatientCity, Ward, Cabin, Bed, coalesce((select sum(TotalPayment) from AccommodationPaymentMaster m Where m.TrackNumber=r.TrackNumber),0) as TotalPaid from Registration r inner join Patient p on p.PatientId=r.PatientID Where r.TrackNumber=? and exists (select TrackNumber from AccommodationAllocation a Where a.TrackNumber=r.TrackNumber)"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@TrackNumber", TextBoxTrackNumber.Text)
            da.SelectCommand = cmd
            ' Clearing before Fill keeps the cached table to this track's row; otherwise rows from
            ' earlier keystrokes would pile up and row 0 would stay the first track found.
            If ds.Tables("IPDPatient") IsNot Nothing Then ds.Tables("IPDPatient").Clear()
            da.Fill(ds, "IPDPatient")
            Dim found As Boolean = ds.Tables("IPDPatient").Rows.Count > 0
            ' The box order matches the SELECT column order, so column k fills box k: column 0,
            ' PatientID, goes to TextBoxPatientId and column 8, TotalPaid, goes to
            ' TextBoxTotalPaid.
            Dim boxes() As TextBox = {TextBoxPatientId, TextBoxPatientName, TextBoxMobile, TextBoxPatientAddress, TextBoxPatientCity, TextBoxWard, TextBoxCabin, TextBoxBed, TextBoxTotalPaid}
            For k = 0 To boxes.Length - 1
                ' With no row every box is blanked, including TextBoxPatientId, which the save
                ' then refuses.
                boxes(k).Text = If(found, ds.Tables("IPDPatient").Rows(0)(k).ToString, "")
            Next
            SqlText = "select ItemName from PatientManagementCharges Where ItemStatus=1"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("AccommodationFrom") IsNot Nothing Then ds.Tables("AccommodationFrom").Clear()
            da.Fill(ds, "AccommodationFrom")
            PopulateCombo(ComboBoxAccommodationFrom, ds, "AccommodationFrom", "ItemName")
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the payment for the chosen charge item: one AccommodationPaymentMaster row and its
    ''' AccommodationPayment row, both stamped with the same time (the payment report joins them on it).
    ''' </summary>
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        ' Val reads only the leading number, so "abc" gives 0 and is refused, while "250x" passes
        ' as 250.
        If TextBoxPatientId.Text = "" Or ComboBoxAccommodationFrom.Text = "" Or Val(TextBoxPayment.Text) <= 0 Then
            MessageBox.Show("Enter an admitted patient's track number, the charge item and the payment", belnelor)
            Exit Sub
        End If
        If MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' Taken once, before either insert, so both rows get the identical value.
        Dim ReceivedOn As DateTime = Now
        Try
            ' The two inserts are separate statements on one open connection; if the second fails
            ' the first stays written, the error is shown and the refresh below is skipped, while
            ' Finally still closes the connection.
            Conn.Open()
            SqlText = "insert into AccommodationPaymentMaster (TrackNumber, EntryBy, EntryOn, AccommodationFrom, TotalPayment, Note, PaymentType, PaymentDetails) values (?,?,?,?,?,?,?,?)"
            cmd = New OleDbCommand(SqlText, Conn)
            ' Placeholders bind by position, so this array must keep the column list's order.
            For Each Value As Object In New Object() {TextBoxTrackNumber.Text, UserName, ReceivedOn, ComboBoxAccommodationFrom.Text, Val(TextBoxPayment.Text), TextBoxNote.Text, ComboBoxPaymentType.Text, TextBoxPaymentDetails.Text}
                cmd.Parameters.AddWithValue("?", Value)
            Next
            cmd.ExecuteNonQuery()
            SqlText = "insert into AccommodationPayment (ReceivedOn, TrackNumber, AccommodationFrom, Amount, ReceivedBy, ChargeItem) values (?,?,?,?,?,?)"
            cmd = New OleDbCommand(SqlText, Conn)
            ' The chosen charge item is written to both AccommodationFrom and ChargeItem.
            For Each Value As Object In New Object() {ReceivedOn, TextBoxTrackNumber.Text, ComboBoxAccommodationFrom.Text, Val(TextBoxPayment.Text), UserName, ComboBoxAccommodationFrom.Text}
                cmd.Parameters.AddWithValue("?", Value)
            Next
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            Exit Sub
        Finally
            Conn.Close()
        End Try
        MessageBox.Show("Saved", belnelor)
        TextBoxPayment.Text = ""
        ' Rerunning the lookup refreshes TotalPaid: 500 already paid plus a new 200 shows 700.
        TextBoxTrackNumber_TextChanged(sender, e)
        ' The upper bound is pushed to the last millisecond of the To day so payments taken that
        ' day are included.
        ShowPaymentRecords(DTPPaymentDateFrom.Value.Date, CDate(DTPPaymentDateTo.Value.Date & " 23:59:59.999"))
    End Sub
End Class
