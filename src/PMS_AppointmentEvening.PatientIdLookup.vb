' Looks up a patient by the ID typed into the form and fills the patient fields from the database.
' When the ID text changes and has at least 8 characters, a parameterised OleDb query reads the
' Patient row into the shared dataset and copies its values into the controls. It then reads the
' latest Registration row for the ward, bed and cabin. If no patient matches, the fields are
' blanked and the type is set to "New". The shared dataset is cleared and disposed when the form
' closes.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_AppointmentEvening
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Leaving the ID box blanks it when the single-value lookup returns an empty string. The typed
    ''' ID has each single quote doubled before it is put into the SQL literal.
    ''' </summary>
    Private Sub TextBoxPatientId_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxPatientId.LostFocus
        If RegisterMicrosoftVisualStudio.GetSingleData("Patient", "PatientID", "Select PatientID from Patient where PatientID='" + Replace(TextBoxPatientId.Text, "'", "''") + "'") = "" Then
            TextBoxPatientId.Text = ""
        End If
    End Sub

    Private Sub TextBoxPatientId_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxPatientId.TextChanged
        ' Reset on every edit and set again only when a patient row is found, so it holds an ID
        ' only while the box shows a matched patient.
        existingPatientid = ""
        ' IDs shorter than 8 characters are treated as incomplete, so no query runs and the main
        ' fields and grid are emptied.
        If Len(TextBoxPatientId.Text) < 8 Then
            TextBoxPatientName.Text = ""
            TextBoxPatientAddress.Text = ""
            ComboBoxDistrict.Text = ""
            TextBoxMobile.Text = ""
            TextBoxHealthCard.Text = ""
            TextBoxWard.Text = ""
            TextBoxBed.Text = ""
            TextBoxPatientEmail.Text = ""
            ComboBoxPatientBloodGroup.Text = ""
            TextBoxFather.Text = ""
            TextBoxNID.Text = ""

            DataGridView2.Rows.Clear()

            Exit Sub
        End If

        SqlText = "select top 1 PatientName, PatientAddressLine1, PatientAddressLine2 as HealthCard, PatientCity, dbo.getYearMonthDayV3(PatientBirthDate, CURRENT_TIMESTAMP) as PatientAge,PatientSex,PatientPhone2,EntryOn, PatientCareOf, HealthCardType, coalesce(PatientEmailAddress,'') as PatientEmailAddress, coalesce(PatientBloodGroup,'') as PatientBloodGroup, PatientFather, PatientSpouse, PatientCity, PatientPoliceStation, Coalesce(PatientUnion,'') as PatientUnion,NID from patient where patientID=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@PatientID", TextBoxPatientId.Text)
        da.SelectCommand = cmd

        ' Fill appends to an existing table, so it is cleared first; otherwise Rows(0) could still
        ' be an earlier patient's row.
        If (datasetLocal.Tables("AppointmentPatient") IsNot Nothing) Then
            datasetLocal.Tables("AppointmentPatient").Clear()
        End If

        da.Fill(datasetLocal, "AppointmentPatient")

        With datasetLocal.Tables("AppointmentPatient")
            If .Rows.Count > 0 Then

                ComboBoxPatientType.Text = "Old"
                TextBoxFather.Text = .Rows(0)("PatientFather").ToString()
                TextBoxSpouse.Text = .Rows(0)("PatientSpouse").ToString()
                TextBoxNID.Text = .Rows(0)("NID").ToString()
                TextBoxPatientAddress.Text = .Rows(0)("PatientAddressLine1")
                ' The police station and the city are joined as one display string, for example
                ' "Station, City".
                ComboBoxPoliceStation.Text = .Rows(0)("PatientPoliceStation") & ", " & .Rows(0)("PatientCity")
                ComboBoxPatientUnion.Text = .Rows(0)("PatientUnion")

                TextBoxPatientName.Text = .Rows(0)("PatientName")
                ComboBoxDistrict.Text = .Rows(0)("PatientCity")
                ComboBoxSex.Text = .Rows(0)("PatientSex")
                ComboBoxPatientAgeYear.Text = IIf(Strings.Left(Mid(.Rows(0)("PatientAge"), 1, 3), 1) = "0", Strings.Right(Mid(.Rows(0)("PatientAge"), 1, 3), 2), Mid(.Rows(0)("PatientAge"), 1, 3))
                ComboBoxPatientAgeMonth.Text = Mid(.Rows(0)("PatientAge"), 4, 2)
                ComboBoxPatientAgeDay.Text = Mid(.Rows(0)("PatientAge"), 6, 2)
                TextBoxMobile.Text = .Rows(0)("PatientPhone2")
                DateTimePickerTrackDate.Value = CDate(.Rows(0)("EntryOn"))
                TextBoxHealthCard.Text = .Rows(0)("HealthCard")
                ' Set only after a successful match, so it shows that the current ID belongs to an
                ' existing patient.
                existingPatientid = TextBoxPatientId.Text
                ComboBoxCareOf.Text = .Rows(0)("PatientCareOf").ToString()
                LabelHealthCardType.Text = .Rows(0)("HealthCardType").ToString()
                TextBoxPatientEmail.Text = .Rows(0)("PatientEmailAddress")
                ComboBoxPatientBloodGroup.Text = .Rows(0)("PatientBloodGroup")

                ' Takes the newest registration by TrackDate. The coalesce calls turn null columns
                ' into empty strings before they are assigned to the text boxes.
                SqlText = "Select top 1 coalesce(Ward,'') as Ward, coalesce(Bed,'') as Bed, coalesce(Cabin,'') as Cabin  from Registration where PatientID=? order by TrackDate desc"
                cmd = New OleDbCommand(SqlText, Conn)
                cmd.Parameters.AddWithValue("@PatientID", TextBoxPatientId.Text)
                da.SelectCommand = cmd

                ' This table is also cleared before the fill, for the same reason as the patient
                ' table.
                If (datasetLocal.Tables("PatientTrackRecrod") IsNot Nothing) Then
                    datasetLocal.Tables("PatientTrackRecrod").Clear()
                End If

                da.Fill(datasetLocal, "PatientTrackRecrod")
                If (datasetLocal.Tables("PatientTrackRecrod").Rows.Count > 0) Then
                    TextBoxWard.Text = datasetLocal.Tables("PatientTrackRecrod").Rows(0)("Ward")
                    TextBoxBed.Text = datasetLocal.Tables("PatientTrackRecrod").Rows(0)("Bed")
                    TextBoxCabin.Text = datasetLocal.Tables("PatientTrackRecrod").Rows(0)("Cabin")
                Else
                    TextBoxWard.Text = ""
                    TextBoxBed.Text = ""
                    TextBoxCabin.Text = ""
                End If

                ' Returning here skips the "not found" branch once a patient has been loaded.
                Exit Sub
            Else
                TextBoxPatientName.Text = ""
                TextBoxPatientAddress.Text = ""
                ComboBoxDistrict.Text = ""
                TextBoxMobile.Text = ""
                TextBoxHealthCard.Text = ""
                LabelHealthCardType.Text = ""
                TextBoxPatientEmail.Text = ""
                TextBoxFather.Text = ""
                TextBoxSpouse.Text = ""
                TextBoxNID.Text = ""
                ' No matching row means the ID is unknown, so the form is set up for a new patient
                ' entry.
                ComboBoxPatientType.Text = "New"
                ComboBoxPatientBloodGroup.Text = ""
                ComboBoxPoliceStation.Text = ""
                ComboBoxPatientUnion.Text = ""
                ComboBoxSex.Text = ""
                ComboBoxPatientAgeYear.Text = ""
                ComboBoxPatientAgeMonth.Text = ""
                ComboBoxPatientAgeDay.Text = ""
                ComboBoxCareOf.Text = ""

                TextBoxWard.Text = ""
                TextBoxBed.Text = ""
                TextBoxCabin.Text = ""

            End If
        End With
    End Sub

    Private Sub AppointmentSinglePage_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The tables filled by the lookups live in the shared dataset, so they are released only
        ' when the form closes.
        datasetLocal.Tables.Clear()
        datasetLocal.Dispose()
    End Sub

End Class
