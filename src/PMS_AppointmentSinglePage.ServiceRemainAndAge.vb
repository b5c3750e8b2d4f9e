' Selection changes in the patient-age combo boxes are mirrored to frmProjector when it exists,
' tagged with the control's name. The service-remain button builds a one-day range from the
' appointment picker and stores a stored-procedure call in the shared SqlText. It then sets up a
' search form to match and passes it that text.
Imports System.Net.Mail
Imports AlnoLia.ClassLibraryMicrosoftVisualStudio
Imports System.IO.Ports


Partial Public Class PMS_AppointmentSinglePage
    Inherits System.Windows.Forms.Form

    Private Sub ComboBoxPatientAgeMonth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPatientAgeMonth.SelectedIndexChanged
        ' When frmProjector is Nothing, the change is simply not mirrored.
        If frmProjector IsNot Nothing Then
            frmProjector.UpdateComboboxValue(ComboBoxPatientAgeMonth.Text, "ComboBoxPatientAgeMonth")
        End If

    End Sub
    Private Sub ComboBoxPatientAgeDay_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPatientAgeDay.SelectedIndexChanged
        If frmProjector IsNot Nothing Then
            frmProjector.UpdateComboboxValue(ComboBoxPatientAgeDay.Text, "ComboBoxPatientAgeDay")
        End If

    End Sub
    Private Sub ButtonAppsDiagRequests_BindingContextChanged(sender As Object, e As EventArgs) Handles ButtonAppsDiagRequests.BindingContextChanged

    End Sub

    Private Sub ButtonServiceRemain_Click(sender As Object, e As EventArgs) Handles ButtonServiceRemain.Click
        Try


            Dim f As New FormGeneralSearchWithOrder
            Dim DateFrom As Date = DateTimePickerAppointment.Value.Date
            ' Appending " 23:59:59.000" to the date and converting back makes the range end at the
            ' last second of the picked day.
            Dim DateTo As Date = DateTimePickerAppointment.Value.Date & " 23:59:59.000"
            ' The dates go into the text in their default string form.
            RegisterMicrosoftVisualStudio.SqlText = "Exec PMS_spRecords @RecordName='PMS_SeviceRemain', @DateFrom='" & DateFrom & "', @DateTo='" & DateTo & "', @Administrator=1, @EntryBy='Asd', @TrackNo='', @ID='', @ReceiptNumber=''"
            f.Text = "Service Remain"
            f.RecordName = "PMS_SeviceRemain"
            f.DTPFrom.Value = DateFrom
            f.DTPTo.Value = DateTo
            f.ComboBoxNoofColumns.Text = 7
            ' The query is passed only after the title, record name, range and column count are
            ' set.
            f.PassQuery(RegisterMicrosoftVisualStudio.SqlText)
        Catch ex As Exception
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
        End Try
    End Sub
End Class
