' When the patient ID changes, loads that patient's details and the latest registration for the
' current track number into the form's shared DataSet, using the shared command, adapter and
' connection, then copies the values into the form's controls. The registration supplies ward,
' bed, cabin and an age string that is split into year, month and day boxes.
Imports System.Data.OleDb
Imports System.IO.Ports
Imports System.Drawing.Printing
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_Claims
    Inherits System.Windows.Forms.Form

    Private Sub TextBoxPatientId_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxPatientId.TextChanged


        ' An empty ID skips both queries and leaves the fields as they were.
        If TextBoxPatientId.Text = "" Then Return

        SqlText = "select PatientName, PatientAddressLine1, PatientCity, PatientBirthDate,PatientSex,PatientPhone2,EntryOn from patient where patientID=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@patientID", TextBoxPatientId.Text)
        da.SelectCommand = cmd

        ' Clearing before Fill stops rows from an earlier lookup piling up in the shared table.
        If Not ds.Tables("Patient") Is Nothing Then ds.Tables("Patient").Clear()
        da.Fill(ds, "Patient")

        ' This query is keyed on the track number box, not the patient ID; coalesce makes missing
        ' values arrive as strings rather than DBNull.
        SqlText = "Select top 1 TrackDate, coalesce(PatientTrackAge,'300000') as PatientTrackAge,coalesce(Ward,'') as Ward, coalesce(Bed,'') as Bed, coalesce(Cabin,'') as Cabin  from Registration where TrackNumber=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@TrackNumber", TextBoxTrackNumber.Text)
        da.SelectCommand = cmd

        If Not ds.Tables("PatientTrackRecrod") Is Nothing Then ds.Tables("PatientTrackRecrod").Clear()
        da.Fill(ds, "PatientTrackRecrod")
        ' With no registration row, this default takes the six-character path and shows year 30,
        ' month 00, day 00.
        Dim PatientTrackAge As String = "300000"
        ' Get the Age of Patient 
        If ds.Tables("PatientTrackRecrod").Rows.Count > 0 Then
            With ds.Tables("PatientTrackRecrod").Rows(0)
                trackDate = .Item("TrackDate")
                PatientTrackAge = .Item("PatientTrackAge")
                TextBoxWard.Text = .Item("Ward")
                TextBoxBed.Text = .Item("Bed")
                TextBoxCabin.Text = .Item("Cabin")
            End With
        End If

        If ds.Tables("Patient").Rows.Count > 0 Then
            With ds.Tables("Patient").Rows(0)
                TextBoxPatientName.Text = .Item("PatientName")
                TextBoxPatientCity.Text = .Item("PatientCity").ToString()
                ' A six-character age holds two digits each, e.g. "350412" gives year 35, month
                ' 04, day 12.
                If Len(PatientTrackAge) = 6 Then
                    ComboBoxPatientAgeYear.Text = Mid(PatientTrackAge, 1, 2)
                    ComboBoxPatientAgeMonth.Text = Mid(PatientTrackAge, 3, 2)
                    ComboBoxPatientAgeDay.Text = Mid(PatientTrackAge, 5, 2)
                Else
                    ' Otherwise the year takes three digits without a leading zero: "0350412"
                    ' gives year 35, month 04, day 12.
                    ComboBoxPatientAgeYear.Text = IIf(Microsoft.VisualBasic.Left(Mid(PatientTrackAge, 1, 3), 1) = "0", Microsoft.VisualBasic.Right(Mid(PatientTrackAge, 1, 3), 2), Mid(PatientTrackAge, 1, 3))
                    ComboBoxPatientAgeMonth.Text = Mid(PatientTrackAge, 4, 2)
                    ComboBoxPatientAgeDay.Text = Mid(PatientTrackAge, 6, 2)
                End If
                ComboBoxSex.Text = .Item("PatientSex")
                TextBoxMobile.Text = .Item("PatientPhone2").ToString()
            End With
        End If


    End Sub

End Class
