Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' Registration payment: shows the bill, discount, paid and due amounts of a track number and
''' takes a further payment against the due.
''' </summary>
Public Class PatientRegistration

    Private Sub TextBoxTrackNumber_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTrackNumber.TextChanged
        ' Every change of the track number refreshes the amounts shown.
        ShowTrack()
    End Sub

    Private Sub ShowTrack()
        ' All boxes are emptied first, so a blank or unknown track number leaves none of the
        ' previous patient's amounts; a blank one runs no query.
        TextBoxPatientName.Text = ""
        TextBoxTotalBill.Text = ""
        TextBoxDiscountAmount.Text = ""
        TextBoxTotalPayment.Text = ""
        TextBoxDueAmount.Text = ""
        If TextBoxTrackNumber.Text.Trim = "" Then Exit Sub
        Try
            SqlText = "select p.PatientName, coalesce(r.TotalRegistrationCharge,0) as TotalRegistrationCharge, coalesce(r.DiscountAmount,0) as DiscountAmount, coalesce(r.TotalPayment,0) as TotalPayment from Registration r inner join Patient p on r.PatientID=p.PatientId where r.TrackNumber=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@TrackNumber", TextBoxTrackNumber.Text.Trim)
            da.SelectCommand = cmd
            ' The shared data set keeps this table between calls and Fill adds rows to it, so the
            ' old rows are cleared first.
            If ds.Tables("RegistrationDue") IsNot Nothing Then ds.Tables("RegistrationDue").Clear()
            da.Fill(ds, "RegistrationDue")
            If ds.Tables("RegistrationDue").Rows.Count < 1 Then Exit Sub
            With ds.Tables("RegistrationDue").Rows(0)
                TextBoxPatientName.Text = .Item("PatientName").ToString
                TextBoxTotalBill.Text = .Item("TotalRegistrationCharge").ToString
                TextBoxDiscountAmount.Text = .Item("DiscountAmount").ToString
                TextBoxTotalPayment.Text = .Item("TotalPayment").ToString
                ' coalesce turns null amounts into 0, so the due can always be worked out: a bill
                ' of 1000 with 100 discount and 500 paid shows 400 due.
                TextBoxDueAmount.Text = CStr(Val(.Item("TotalRegistrationCharge")) - Val(.Item("DiscountAmount")) - Val(.Item("TotalPayment")))
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        ' A filled name means ShowTrack found the track number.
        If TextBoxPatientName.Text = "" Then
            MessageBox.Show("Provide Track Number", belnelor)
            TextBoxTrackNumber.Focus()
            Exit Sub
        End If
        ' With 400 due, a payment of 400 passes, while 0, 401 or non-numeric text is refused.
        If Not IsNumeric(TextBoxPaymentAmount.Text) OrElse Val(TextBoxPaymentAmount.Text) <= 0 OrElse Val(TextBoxPaymentAmount.Text) > Val(TextBoxDueAmount.Text) Then
            MessageBox.Show("Provide payment between 0 and the due amount", belnelor)
            TextBoxPaymentAmount.Focus()
            Exit Sub
        End If

        ' Two statements run in one command: the payment is recorded with the server's time, then
        ' the same amount is added to the registration's TotalPayment.
        SqlText = "insert into RegistrationPayments (TrackNumber, PaymentOn, PaymentAmount, EntryBy) values (?,getdate(),?,?); update Registration set TotalPayment=coalesce(TotalPayment,0)+? where TrackNumber=?"
        cmd = New OleDbCommand(SqlText, Conn)
        ' OleDb binds ? marks by position, so these five parameters must stay in the order of the
        ' marks; their names play no part.
        cmd.Parameters.AddWithValue("@TrackNumber", TextBoxTrackNumber.Text.Trim)
        cmd.Parameters.AddWithValue("@PaymentAmount", Val(TextBoxPaymentAmount.Text))
        cmd.Parameters.AddWithValue("@EntryBy", UserName)
        cmd.Parameters.AddWithValue("@TotalPayment", Val(TextBoxPaymentAmount.Text))
        cmd.Parameters.AddWithValue("@RegistrationTrackNumber", TextBoxTrackNumber.Text.Trim)
        Conn.Open()
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
            Exit Sub
        End Try
        Conn.Close()
        TextBoxPaymentAmount.Text = ""
        ' Reloading from the database shows the new paid and due amounts.
        ShowTrack()
        MessageBox.Show("Payment Saved.", belnelor)
    End Sub
End Class
