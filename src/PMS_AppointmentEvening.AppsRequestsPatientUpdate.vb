' Fills the evening appointment screen from requests made through the apps and writes edits back
' to the patient record. A new request number clears the screen and goes to the diagnostic or the
' consultancy loader, chosen by whether ButtonAppsDiagRequests is visible. Each loader reads one
' row into datasetLocal's RequestRecord table and copies it field by field into the controls, and
' ButtonUpdatePatient sends those controls back to Patient. ShowPrePrescriptionForm merges a
' track's registration and patient row into a form template. Every query goes through the shared
' SqlText, cmd and da, so each method builds cmd before pointing da at it.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class PMS_AppointmentEvening
    Inherits System.Windows.Forms.Form

    #Region "Load Record"

    ''' <summary>
    ''' Reads a diagnostic request. A number longer than 8 characters is a RequestNo looked up in
    ''' PatientAppointmentRequest, and a shorter one is a daily position looked up with the date in
    ''' PatientAppointmentRequestDiag. An empty number does nothing, and only the first matching row
    ''' is used.
    ''' </summary>
    Private Sub LoadAppsDiagRequestRecord(DailyReq As String, ReqDate As Date)
        Try
            If DailyReq <> "" Then
                SqlText = "Select top 1 DailyReqPosition,AppointmentTime, ServiceCodeList, PatientID, PatientName, PatientDOB, PatientSex, PatientContactNo, AppointmentFor,[PatientAddressLine1],[PatientCity],[PatientPoliceStation],[NID], coalesce(RequestAge,'') as RequestAge, Coalesce(Email,'') as Email, RequestDate, RequestNo from PatientAppointmentRequestDiag Where DailyReqPosition=? and RequestDate=?"


                ' Replaces the query chosen above. This one has no ServiceCodeList column, which
                ' is why the service loop further down checks for that column.
                If DailyReq.Length > 8 Then
                    SqlText = "Select top 1 DailyReqPosition, Coalesce(AppointmentTime,getdate()) as AppointmentTime, DoctorCode,(Select top 1 Doctor_Name From DoctorSetup Where DOCTOR_CODE=DoctorCode) as DoctorName, PatientID, PatientName, PatientDOB, PatientSex, PatientContactNo, AppointmentFor,[PatientAddressLine1],[PatientCity],[PatientPoliceStation],[NID], coalesce(RequestAge,'') as RequestAge, Coalesce(Email,'') as Email, RequestNo, RequestDate from PatientAppointmentRequest Where RequestNo=?"
                End If


                cmd = New OleDbCommand(SqlText, Conn)
                ' The same length test picks the parameters. OleDb binds ? markers by position, so
                ' the adds must follow the query's order, and the names are labels only.
                If DailyReq.Length > 8 Then
                    cmd.Parameters.AddWithValue("@RequestNo", DailyReq)
                Else
                    cmd.Parameters.AddWithValue("@DailyReqPosition", DailyReq)
                    cmd.Parameters.AddWithValue("@RequestDate", ReqDate)
                End If
                da.SelectCommand = cmd
                If datasetLocal.Tables("RequestRecord") IsNot Nothing Then datasetLocal.Tables("RequestRecord").Clear()
                da.Fill(datasetLocal, "RequestRecord")
                With datasetLocal.Tables("RequestRecord")
                    If .Rows.Count > 0 Then


                        If .Rows(0)("PatientID") <> "" Then
                            ' The request's PatientID is tried first as a patient ID, and an empty
                            ' result counts as not found. The same value is then tried as a
                            ' registration track number, which goes to TextBoxLastTrackNumber
                            ' instead.
                            Dim s1 As String = GetSingleData("Patient", "PatientID", "Select top 1 PatientID from Patient where PatientID=?", .Rows(0)("PatientID").ToString)
                            If s1 <> "" Then
                                TextBoxPatientId.Text = s1

                            Else
                                s1 = GetSingleData("Registration", "TrackNumber", "Select top 1 TrackNumber from Registration where TrackNumber=?", .Rows(0)("PatientID").ToString)
                                If s1 <> "" Then
                                    TextBoxLastTrackNumber.Text = s1
                                End If

                            End If
                        End If
                        DateTimePickerAppointment.Value = .Rows(0)("RequestDate")
                        DateTimePickerAppointTime.Value = .Rows(0)("AppointmentTime")
                        TextBoxPatientName.Text = .Rows(0)("PatientName")


                        ' RequestAge is coalesced to an empty string in the query, so empty means
                        ' no age was sent and the birth date is used.
                        If .Rows(0)("RequestAge") = "" Then
                            DateTimePickerBirthDate.Value = .Rows(0)("PatientDOB")

                        Else
                            ' The age is padded on the left to seven digits, read as YYYMMDD. A
                            ' RequestAge of 350210 becomes 0350210, which gives year 035, month 02
                            ' and day 10.
                            Dim s As String = Microsoft.VisualBasic.Right("0000000" & .Rows(0)("RequestAge"), 7)

                            ' A year with a leading zero keeps its last two digits, so 035 shows
                            ' as 35 and 005 as 05; a year such as 105 is kept whole.
                            ComboBoxPatientAgeYear.Text = IIf(Microsoft.VisualBasic.Left(Mid(s, 1, 3), 1) = "0", Microsoft.VisualBasic.Right(Mid(s, 1, 3), 2), Mid(s, 1, 3))
                            ComboBoxPatientAgeMonth.Text = Microsoft.VisualBasic.Mid(s, 4, 2)
                            ComboBoxPatientAgeDay.Text = Microsoft.VisualBasic.Mid(s, 6, 2)

                        End If


                        ComboBoxSex.Text = .Rows(0)("PatientSex")

                        TextBoxMobile.Text = .Rows(0)("PatientContactNo")
                        If .Rows(0)("PatientAddressLine1") <> "" Then TextBoxPatientAddress.Text = .Rows(0)("PatientAddressLine1")
                        ' Police station and city are shown joined by a comma. The update below
                        ' takes the part before the first comma back as the police station.
                        ComboBoxPoliceStation.Text = .Rows(0)("PatientPoliceStation") & ", " & .Rows(0)("PatientCity")


                        ComboBoxDistrict.Text = .Rows(0)("PatientCity")


                        If .Rows(0)("NID") <> "" Then TextBoxNID.Text = .Rows(0)("NID")
                        If .Rows(0)("Email") <> "" Then TextBoxPatientEmail.Text = .Rows(0)("Email")


                        ' Service codes are loaded only when the box is checked, and only from the
                        ' diagnostic query, which is the one that returns ServiceCodeList.
                        If CheckBoxLoadAppService.Checked AndAlso .Columns.Contains("ServiceCodeList") Then
                            ' A list such as A1, B2 is split at commas and each code is trimmed.
                            ' Each code is then written in turn to TextBoxServiceCode, so after
                            ' the loop the box holds the last code.
                            For ic As Integer = 0 To .Rows(0)("ServiceCodeList").ToString.Split(",").Length - 1
                                TextBoxServiceCode.Text = .Rows(0)("ServiceCodeList").ToString.Split(",")(ic).Trim

                            Next
                        End If

                    End If
                End With

            End If
        Catch ex As Exception

            MessageBox.Show(ex.Message, mazedatech)
        End Try
    End Sub


#End Region

    ''' <summary>
    ''' Every change of the number, including each keystroke, clears the screen and the room and
    ''' last track boxes, then reloads. The date handed to the loader is read after SetCurrentDate
    ''' has run.
    ''' </summary>
    Private Sub TextBoxAppsRequestNo_TextChanged(sender As Object, e As EventArgs) Handles TextBoxAppsRequestNo.TextChanged
        ClearAll()
        TextBoxRoomNumber.Text = ""
        TextBoxLastTrackNumber.Text = ""
        SetCurrentDate()

        If ButtonAppsDiagRequests.Visible Then
            LoadAppsDiagRequestRecord(TextBoxAppsRequestNo.Text, DateTimePickerAppointment.Value.Date)
        Else
            LoadAppsConsultancyRecord(TextBoxAppsRequestNo.Text, DateTimePickerAppointment.Value.Date)
        End If

    End Sub

    ''' <summary>
    ''' Writes the screen back to the Patient row named in TextBoxPatientId. It does nothing unless
    ''' both a patient ID and a request number are present and the user answers Yes.
    ''' </summary>
    Private Sub ButtonUpdatePatient_Click(sender As Object, e As EventArgs) Handles ButtonUpdatePatient.Click
        Try
            If TextBoxPatientId.Text.Trim = "" Then Exit Sub
            If TextBoxAppsRequestNo.Text.Trim = "" Then Exit Sub

            If MessageBox.Show("Do you want to update patient info?", mazedatech, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then Exit Sub


            SqlText = "Update Patient set PatientName=?,PatientAddressLine1=?,PatientAddressLine2=?,PatientCity=?,PatientPhone2=?,PatientSex=?,PatientBirthDate=?,PatientPoliceStation=?,PatientFather=?,PatientSpouse=?,PatientEmailAddress=?,NID=?,PatientUnion=? where patientID=?"

            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@PatientName", TextBoxPatientName.Text)
            cmd.Parameters.AddWithValue("@PatientAddressLine1", TextBoxPatientAddress.Text)
            ' TextBoxHealthCard is stored as PatientAddressLine2.
            cmd.Parameters.AddWithValue("@PatientAddressLine2", TextBoxHealthCard.Text)
            cmd.Parameters.AddWithValue("@PatientCity", ComboBoxDistrict.Text.Trim)
            cmd.Parameters.AddWithValue("@PatientPhone2", TextBoxMobile.Text)
            cmd.Parameters.AddWithValue("@PatientSex", ComboBoxSex.Text)
            cmd.Parameters.AddWithValue("@PatientBirthDate", DateTimePickerBirthDate.Value.Date)
            ' Takes only the station from the 'station, city' text that the loaders build.
            cmd.Parameters.AddWithValue("@PatientPoliceStation", ComboBoxPoliceStation.Text.Split(",")(0).Trim)
            cmd.Parameters.AddWithValue("@PatientFather", TextBoxFather.Text)
            cmd.Parameters.AddWithValue("@PatientSpouse", TextBoxSpouse.Text)
            cmd.Parameters.AddWithValue("@PatientEmailAddress", TextBoxPatientEmail.Text)
            cmd.Parameters.AddWithValue("@NID", TextBoxNID.Text)
            cmd.Parameters.AddWithValue("@PatientUnion", ComboBoxPatientUnion.Text)
            cmd.Parameters.AddWithValue("@PatientID", TextBoxPatientId.Text)
            ' Fill executes the command's update statement. The AppointmentPatient table is
            ' cleared first, so it keeps no rows from an earlier call.
            da.SelectCommand = cmd
            If datasetLocal.Tables("AppointmentPatient") IsNot Nothing Then datasetLocal.Tables("AppointmentPatient").Clear()
            da.Fill(datasetLocal, "AppointmentPatient")


        Catch ex As Exception

            MessageBox.Show(ex.Message, mazedatech)
        End Try
    End Sub

    ''' <summary>
    ''' Loads a consultancy request made through the apps (PatientAppointmentRequest): by RequestNo
    ''' when the number is longer than 8 characters, otherwise by daily position and date. The
    ''' requested doctor becomes the consultant.
    ''' </summary>
    Private Sub LoadAppsConsultancyRecord(DailyReq As String, ReqDate As Date)
        If DailyReq = "" Then Exit Sub
        Try
            ' The where clause follows the diagnostic loader's length rule. AP00012345 has ten
            ' characters, so it gives RequestNo=? with one value; 12 gives DailyReqPosition=? and
            ' RequestDate=? with the number and the date.
            SqlText = "Select top 1 Coalesce(AppointmentTime,getdate()) as AppointmentTime, DoctorCode, PatientID, PatientName, PatientDOB, PatientSex, PatientContactNo, [PatientAddressLine1],[PatientCity],[PatientPoliceStation],[NID], coalesce(RequestAge,'') as RequestAge, Coalesce(Email,'') as Email, RequestDate from PatientAppointmentRequest Where " & IIf(DailyReq.Length > 8, "RequestNo=?", "DailyReqPosition=? and RequestDate=?")
            cmd = New OleDbCommand(SqlText, Conn)
            ' Although this value is labelled @RequestNo, it fills the first ? marker, which is
            ' DailyReqPosition for a short number.
            cmd.Parameters.AddWithValue("@RequestNo", DailyReq)
            If DailyReq.Length <= 8 Then cmd.Parameters.AddWithValue("@RequestDate", ReqDate)
            da.SelectCommand = cmd
            If datasetLocal.Tables("RequestRecord") IsNot Nothing Then datasetLocal.Tables("RequestRecord").Clear()
            da.Fill(datasetLocal, "RequestRecord")
            If datasetLocal.Tables("RequestRecord").Rows.Count < 1 Then Exit Sub
            With datasetLocal.Tables("RequestRecord").Rows(0)
                ' Appending an empty string turns a DBNull field into an empty string, so a
                ' missing PatientID leaves the box as it is.
                If .Item("PatientID") & "" <> "" Then TextBoxPatientId.Text = .Item("PatientID")
                DateTimePickerAppointment.Value = .Item("RequestDate")
                DateTimePickerAppointTime.Value = .Item("AppointmentTime")
                TextBoxPatientName.Text = .Item("PatientName") & ""
                If .Item("RequestAge") = "" Then
                    DateTimePickerBirthDate.Value = .Item("PatientDOB")
                Else
                    Dim Age As String = Microsoft.VisualBasic.Right("0000000" & .Item("RequestAge"), 7)
                    ' Val drops the leading zeros of the padded year, so 035 shows as 35 and 005
                    ' as 5.
                    ComboBoxPatientAgeYear.Text = Val(Mid(Age, 1, 3))
                    ComboBoxPatientAgeMonth.Text = Mid(Age, 4, 2)
                    ComboBoxPatientAgeDay.Text = Mid(Age, 6, 2)
                End If
                ComboBoxSex.Text = .Item("PatientSex") & ""
                TextBoxMobile.Text = .Item("PatientContactNo") & ""
                TextBoxPatientAddress.Text = .Item("PatientAddressLine1") & ""
                ComboBoxPoliceStation.Text = .Item("PatientPoliceStation") & ", " & .Item("PatientCity")
                ComboBoxDistrict.Text = .Item("PatientCity") & ""
                TextBoxNID.Text = .Item("NID") & ""
                ' Email is coalesced in the query, so it needs no empty-string guard here.
                TextBoxPatientEmail.Text = .Item("Email")
                TextBoxConsultantCode.Text = .Item("DoctorCode") & ""
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, mazedatech)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the pre-prescription template for a track: every &lt;Column&gt; token is replaced by
    ''' that column of the track's registration and patient row.
    ''' </summary>
    Private Sub ShowPrePrescriptionForm(ByVal TrackNo As String)
        ' Select * brings every column of both tables, so any of their column names can appear as
        ' a token in the template.
        SqlText = "select * from Registration r inner join Patient p on r.PatientID=p.PatientId Where r.TrackNumber=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@TrackNumber", TrackNo)
        da.SelectCommand = cmd
        If ds.Tables("PatientPrePrescription") IsNot Nothing Then ds.Tables("PatientPrePrescription").Clear()
        da.Fill(ds, "PatientPrePrescription")
        If ds.Tables("PatientPrePrescription").Rows.Count < 1 Then Exit Sub
        Dim PrePrescription As New FormForms
        PrePrescription.ButtonSave.Visible = False
        PrePrescription.MdiParent = Me.MdiParent
        If CheckBoxShowReport.Checked Then PrePrescription.Show()
        ' The form type is set and locked before the tokens are replaced, because the replacement
        ' works on whatever RTF the rich text box holds at that moment.
        PrePrescription.ComboBoxFormType.Text = "Patient Pre-Prescription Form"
        PrePrescription.ComboBoxFormType.Enabled = False
        With PrePrescription.RichTextBoxForms
            For Each Column As DataColumn In ds.Tables("PatientPrePrescription").Columns
                ' Tokens are replaced in the raw RTF. For a column PatientName, the token
                ' <PatientName> becomes that row's value, and a DBNull value becomes an empty
                ' string.
                .Rtf = .Rtf.Replace("<" & Column.ColumnName & ">", ds.Tables("PatientPrePrescription").Rows(0)(Column).ToString)
            Next
        End With
        ' Printing follows the money receipt setting. A form that is printed but was never shown
        ' is disposed after printing.
        If CheckBoxMoneyReceiptPrint.Checked Then
            PrePrescription.PrintForm()
            If CheckBoxShowReport.Checked = False Then PrePrescription.Dispose()
        End If
    End Sub
End Class
