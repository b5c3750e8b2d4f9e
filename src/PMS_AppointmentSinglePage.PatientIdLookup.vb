' Keeps the patient panel in step with the patient ID box, using shared command and adapter
' objects to load rows into the form's local dataset. Whenever the ID text changes, the bill
' grids, room and date are reset. Once the ID reaches eight characters, the patient's stored
' details and latest ward, bed and cabin are filled in. Leaving the box with an ID that matches no
' Patient row empties it, which raises the change handler again and clears the panel. When the
' form closes, the dataset's tables are dropped and the dataset is disposed.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports System.Drawing.Printing
Imports ClassLibraryMicrosoftVisualStudio
Imports System.Data.OleDb
Partial Public Class PMS_AppointmentSinglePage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores the passed form in frmProjector so other members of this class can reach it.
    ''' </summary>
    Sub SetForm2Reference(ByVal FormPrj As FormProjectorPatientRegistration)
        frmProjector = FormPrj
    End Sub

    Private Sub TextBoxPatientId_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxPatientId.LostFocus
        ' Apostrophes are doubled so the ID stays inside the SQL string literal, e.g. O'Neil is
        ' sent as 'O''Neil'. An empty result means no Patient row has that ID.
        If RegisterMicrosoftVisualStudio.GetSingleData("Patient", "PatientID", "Select PatientID from Patient where PatientID='" & Replace(TextBoxPatientId.Text, "'", "''") & "'") = "" Then
            TextBoxPatientId.Text = ""
        End If
    End Sub

    Private Sub TextBoxPatientId_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxPatientId.TextChanged
        ' Each edit discards the bill rows and the room, so they never carry over to another
        ' patient. existingPatientid is reset here and is set again only when the lookup below
        ' finds the patient.
        DataGridViewServiceTypeBill.Rows.Clear()
        DataGridViewItemBill.Rows.Clear()
        TextBoxRoomNumber.Text = ""
        SetCurrentDate()
        existingPatientid = ""
        ' IDs shorter than eight characters count as incomplete, so the panel is cleared and no
        ' query runs. Typing "1234567" only clears; the eighth character starts the lookup.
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
            DataGridViewItemBill.Rows.Clear()
            Exit Sub
        End If
        ' The ? placeholder is bound by position to the parameter added next, so its name does not
        ' matter to OLE DB. "top 1" keeps at most one row.
        RegisterMicrosoftVisualStudio.SqlText = "select top 1 PatientName, PatientAddressLine1, PatientAddressLine2 as HealthCard, PatientCity, dbo.getYearMonthDayV3(PatientBirthDate, CURRENT_TIMESTAMP) as PatientAge,PatientSex,PatientPhone2,EntryOn, PatientCareOf, HealthCardType, coalesce(PatientEmailAddress,'') as PatientEmailAddress, coalesce(PatientBloodGroup,'') as PatientBloodGroup, PatientFather, PatientSpouse, PatientCity, PatientPoliceStation, Coalesce(PatientUnion,'') as PatientUnion,NID from patient where patientID=?"   'Older patient with registration
        RegisterMicrosoftVisualStudio.cmd = New OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
        RegisterMicrosoftVisualStudio.cmd.Parameters.AddWithValue("@PatientID", TextBoxPatientId.Text)
        RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
        ' Fill appends to an existing table, so the table is emptied first to keep rows from the
        ' previous patient out of row 0.
        If Not datasetLocal.Tables("AppointmentPatient") Is Nothing Then
            datasetLocal.Tables("AppointmentPatient").Clear()
        End If
        RegisterMicrosoftVisualStudio.da.Fill(datasetLocal, "AppointmentPatient")
        With datasetLocal.Tables("AppointmentPatient")
            If .Rows.Count > 0 Then
                ' "Old" marks an ID found in Patient; the else branch sets "New".
                ComboBoxPatientType.Text = "Old"
                TextBoxFather.Text = .Rows(0)("PatientFather").ToString()
                TextBoxSpouse.Text = .Rows(0)("PatientSpouse").ToString()
                TextBoxNID.Text = .Rows(0)("NID").ToString()
                TextBoxPatientAddress.Text = .Rows(0)("PatientAddressLine1")
                ComboBoxPoliceStation.Text = .Rows(0)("PatientPoliceStation") & ", " & .Rows(0)("PatientCity")
                ComboBoxPatientUnion.Text = .Rows(0)("PatientUnion")
                TextBoxPatientName.Text = .Rows(0)("PatientName")
                ComboBoxDistrict.Text = .Rows(0)("PatientCity")
                ComboBoxSex.Text = .Rows(0)("PatientSex")
                ' The age string is read as fixed width: three characters of years, then two of
                ' months, then two of days. A leading zero is dropped from the years, e.g.
                ' "0250311" gives year "25", month "03" and day "11".
                ComboBoxPatientAgeYear.Text = IIf(Microsoft.VisualBasic.Left(Mid(.Rows(0)("PatientAge"), 1, 3), 1) = "0", Microsoft.VisualBasic.Right(Mid(.Rows(0)("PatientAge"), 1, 3), 2), Mid(.Rows(0)("PatientAge"), 1, 3))
                ComboBoxPatientAgeMonth.Text = Mid(.Rows(0)("PatientAge"), 4, 2)
                ComboBoxPatientAgeDay.Text = Mid(.Rows(0)("PatientAge"), 6, 2)
                TextBoxMobile.Text = .Rows(0)("PatientPhone2")
                TextBoxHealthCard.Text = .Rows(0)("HealthCard")
                ' existingPatientid is filled only on this path, once the Patient row was found.
                existingPatientid = TextBoxPatientId.Text
                ComboBoxCareOf.Text = .Rows(0)("PatientCareOf").ToString()
                LabelHealthCardType.Text = .Rows(0)("HealthCardType").ToString()
                TextBoxPatientEmail.Text = .Rows(0)("PatientEmailAddress")
                ComboBoxPatientBloodGroup.Text = .Rows(0)("PatientBloodGroup")
                ' The newest Registration row by TrackDate gives the current location. Coalesce
                ' turns nulls into empty strings before they reach the text boxes.
                RegisterMicrosoftVisualStudio.SqlText = "Select top 1 coalesce(Ward,'') as Ward, coalesce(Bed,'') as Bed, coalesce(Cabin,'') as Cabin  from Registration where PatientID=? order by TrackDate desc"
                RegisterMicrosoftVisualStudio.cmd = New OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
                RegisterMicrosoftVisualStudio.cmd.Parameters.AddWithValue("@PatientID", TextBoxPatientId.Text)
                RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
                If Not datasetLocal.Tables("PatientTrackRecrod") Is Nothing Then
                    datasetLocal.Tables("PatientTrackRecrod").Clear()
                End If
                RegisterMicrosoftVisualStudio.da.Fill(datasetLocal, "PatientTrackRecrod")
                ' With no registration rows, the ward, bed and cabin boxes are cleared.
                If datasetLocal.Tables("PatientTrackRecrod").Rows.Count > 0 Then
                    TextBoxWard.Text = datasetLocal.Tables("PatientTrackRecrod").Rows(0)("Ward")
                    TextBoxBed.Text = datasetLocal.Tables("PatientTrackRecrod").Rows(0)("Bed")
                    TextBoxCabin.Text = datasetLocal.Tables("PatientTrackRecrod").Rows(0)("Cabin")
                Else
                    TextBoxWard.Text = ""
                    TextBoxBed.Text = ""
                    TextBoxCabin.Text = ""
                End If


            Else
                ' A full-length ID with no Patient row clears every detail box and marks the type
                ' "New". This clears more fields than the short-ID path, e.g. spouse, sex, age and
                ' cabin.
                TextBoxPatientName.Text = ""
                TextBoxPatientAddress.Text = ""
                ComboBoxDistrict.Text = ""
                TextBoxMobile.Text = ""
                TextBoxHealthCard.Text = ""
                LabelHealthCardType.Text = ""
                TextBoxPatientEmail.Text = ""
                ComboBoxPatientBloodGroup.Text = ""
                TextBoxWard.Text = ""
                TextBoxBed.Text = ""
                TextBoxCabin.Text = ""
                TextBoxFather.Text = ""
                TextBoxSpouse.Text = ""
                TextBoxNID.Text = ""
                ComboBoxPoliceStation.Text = ""
                ComboBoxPatientUnion.Text = ""
                ComboBoxSex.Text = ""
                ComboBoxPatientAgeYear.Text = ""
                ComboBoxPatientAgeMonth.Text = ""
                ComboBoxPatientAgeDay.Text = ""
                ComboBoxCareOf.Text = ""
                ComboBoxPatientType.Text = "New"
            End If
        End With
    End Sub

    Private Sub AppointmentSinglePage_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs once on close: the dataset tables filled by the lookups are removed before the
        ' dataset is disposed.
        datasetLocal.Tables.Clear()
        datasetLocal.Dispose()
    End Sub

End Class
