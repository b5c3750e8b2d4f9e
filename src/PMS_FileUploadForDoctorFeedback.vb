' Stages patient image and DICOM files in a grid, sends each one to a file server, records it in
' PatientFileUploadForDoctorFeedback, and later shows or saves a doctor's feedback for a file.
' Control flows through text-change cascades. A track number fills the patient ID and the test
' list, and the patient ID fills the patient details. Picking a file copies it under a prefixed
' name and sets the file name, which in turn loads any stored feedback. Add queues a grid row;
' Send transmits each row, inserts its record and deletes the copy. Every query reuses SqlText,
' cmd, da and Conn, which this class does not declare, so each handler replaces cmd before using
' it.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Data.OleDb
Imports System.IO
Imports System.IO.Compression

Public Class PMS_FileUploadForDoctorFeedback
    ''' <summary>
    ''' Holds the form's lookup tables by name; each handler clears its table before Fill, because
    ''' Fill appends to an existing table rather than replacing its rows.
    ''' </summary>
    Dim datasetLocal As New DataSet
    Dim formStatus As Integer = 0
    Private Sub TextBoxServiceCode_TextChanged(sender As Object, e As EventArgs) Handles TextBoxServiceCode.TextChanged
        ComboBoxTests.Text = ""
        ' Quotes are doubled so that a code typed with an apostrophe stays a valid DataTable
        ' filter literal; with no match the test combo is left blank.
        Dim row() As DataRow = datasetLocal.Tables("NETSERVICELIST").Select("ServiceCode='" & TextBoxServiceCode.Text.Replace("'", "''") & "'")
        If row.Length > 0 Then
            ComboBoxTests.Text = row(0)("ServiceTitle")
        End If
    End Sub

    Private Sub LoadServices()
        ' The leading blank row gives the combo an empty first choice; the same table also backs
        ' the service-code lookup in TextBoxServiceCode_TextChanged.
        SqlText = "select '' as ServiceCode,'' as ServiceType, '' as ServiceTitle Union select ServiceCode,ServiceType,ServiceTitle from ServiceSetup where ServiceStatus=1 and ServiceTitle<>'VOID'"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If datasetLocal.Tables("NETSERVICELIST") IsNot Nothing Then datasetLocal.Tables("NETSERVICELIST").Clear()
        da.Fill(datasetLocal, "NETSERVICELIST")
        If datasetLocal.Tables("NETSERVICELIST").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxTests, datasetLocal.Tables("NETSERVICELIST"), "ServiceTitle", "ServiceCode")
        End If
    End Sub
    ''' <summary>
    ''' Runs once per form: clears every table in the shared ds, loads services, referring doctors
    ''' and upload settings, then maximizes.
    ''' </summary>
    Private Sub PMS_FileUploadForDoctorFeedback_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ds.Tables.Clear()
        LoadServices()

        ' As with services, a blank first row is unioned in; each doctor shows as name plus status
        ' in parentheses, so a name N with status S reads "N (S)".
        SqlText = "Select '' as Doctor_Name, '' as DOCTOR_CODE, 0 as Doctor_Fee, '' as Doctor_Status, '' as ServiceAvailableDays " &
                 "Union Select Doctor_Name + ' (' + Doctor_Status + ')' as Doctor_Name,DOCTOR_CODE, Doctor_Fee, Doctor_Status, ServiceAvailableDays " &
                 "From DoctorSetup Where DoctorActive = 'True' and Doctor_Name<>'VOID'"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If datasetLocal.Tables("DoctorSetupRef") IsNot Nothing Then datasetLocal.Tables("DoctorSetupRef").Clear()
        da.Fill(datasetLocal, "DoctorSetupRef")
        If datasetLocal.Tables("DoctorSetupRef").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxRefferedBy, datasetLocal.Tables("DoctorSetupRef"), "Doctor_Name", "DOCTOR_CODE")
        End If

        ' Only the first settings row is read; its server name and port are the values later
        ' passed to SendFile when files are sent.
        SqlText = "select * from DefaultSettingPMS"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If datasetLocal.Tables("DefaultSettingPMS") IsNot Nothing Then datasetLocal.Tables("DefaultSettingPMS").Clear()
        da.Fill(datasetLocal, "DefaultSettingPMS")
        If datasetLocal.Tables("DefaultSettingPMS").Rows.Count > 0 Then
            TextBoxUploadUserName.Text = datasetLocal.Tables("DefaultSettingPMS").Rows(0).Item("UploadUserName")
            TextBoxUploadUserPassword.Text = datasetLocal.Tables("DefaultSettingPMS").Rows(0).Item("UploadUserPassword")
            TextBoxServerName.Text = datasetLocal.Tables("DefaultSettingPMS").Rows(0).Item("ServerName")
            TextBoxServerPort.Text = datasetLocal.Tables("DefaultSettingPMS").Rows(0).Item("UploadPortNo")
        Else
            TextBoxUploadUserName.Text = ""
            TextBoxUploadUserPassword.Text = ""
            TextBoxServerName.Text = ""
            TextBoxServerPort.Text = ""
        End If

        Me.WindowState = FormWindowState.Maximized
    End Sub
    Private Sub TextBoxDoctorCode_TextChanged(sender As Object, e As EventArgs) Handles TextBoxDoctorCode.TextChanged
        ComboBoxRefferedBy.Text = ""
        ' Matches against DoctorSetupRef, so only active, non-VOID doctors loaded at form load can
        ' be found by code.
        Dim row() As DataRow = datasetLocal.Tables("DoctorSetupRef").Select("DOCTOR_CODE='" & TextBoxDoctorCode.Text.Replace("'", "''") & "'")
        If row.Length > 0 Then
            ComboBoxRefferedBy.Text = row(0)("Doctor_Name")
        End If
    End Sub
    Private Sub TextBoxPatientId_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPatientID.TextChanged
        ' Below eight characters the fields are cleared without querying; from the eighth
        ' character on, every keystroke runs the lookup.
        If Len(TextBoxPatientID.Text) < 8 Then
            TextBoxPatientName.Text = ""
            TextBoxPatientAddress.Text = ""
            ComboBoxPatientDistrict.Text = ""
            TextBoxMobile.Text = ""
            TextBoxHealthCard.Text = ""
            TextBoxWard.Text = ""
            TextBoxBed.Text = ""
            TextBoxPatientEmail.Text = ""
            TextBoxCabin.Text = ""
            TextBoxAge.Text = ""
            ComboBoxSex.Text = ""
            ComboBoxPoliceStation.Text = ""
        Else
            ' OleDb binds "?" placeholders by position, so the parameter name passed below is not
            ' used for matching; HealthCard is PatientAddressLine2 under an alias.
            SqlText = "select top 1 PatientName, PatientAddressLine1, PatientAddressLine2 as HealthCard, PatientCity, dbo.getYearMonthDayV3(PatientBirthDate, CURRENT_TIMESTAMP) as PatientAge,PatientSex,PatientPhone2,EntryOn, PatientCareOf, HealthCardType, coalesce(PatientEmailAddress,'') as PatientEmailAddress, coalesce(PatientBloodGroup,'') as PatientBloodGroup, PatientFather, PatientSpouse, PatientCity, PatientPoliceStation from patient where patientID=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@PatientID", TextBoxPatientID.Text)
            da.SelectCommand = cmd
            If datasetLocal.Tables("AppointmentPatient") IsNot Nothing Then datasetLocal.Tables("AppointmentPatient").Clear()
            da.Fill(datasetLocal, "AppointmentPatient")
            cmd.Parameters.Clear()
            With datasetLocal.Tables("AppointmentPatient")
                If .Rows.Count > 0 Then
                    TextBoxPatientAddress.Text = .Rows(0).Item("PatientAddressLine1")
                    ComboBoxPoliceStation.Text = .Rows(0).Item("PatientPoliceStation")
                    TextBoxPatientName.Text = .Rows(0).Item("PatientName")
                    ComboBoxPatientDistrict.Text = .Rows(0).Item("PatientCity").ToString
                    ComboBoxSex.Text = .Rows(0).Item("PatientSex").ToString
                    TextBoxAge.Text = .Rows(0).Item("PatientAge")
                    TextBoxMobile.Text = .Rows(0).Item("PatientPhone2").ToString
                    TextBoxHealthCard.Text = .Rows(0).Item("HealthCard")
                    TextBoxPatientEmail.Text = .Rows(0).Item("PatientEmailAddress")

                    ' Ordering by TrackDate descending makes the newest registration supply ward,
                    ' bed and cabin; coalesce turns nulls into empty strings so they can go
                    ' straight into the text boxes.
                    SqlText = "Select top 1 coalesce(Ward,'') as Ward, coalesce(Bed,'') as Bed, coalesce(Cabin,'') as Cabin  from Registration where PatientID=? order by TrackDate desc"
                    cmd = New OleDbCommand(SqlText, Conn)
                    cmd.Parameters.AddWithValue("@PatientID", TextBoxPatientID.Text)
                    da.SelectCommand = cmd
                    If datasetLocal.Tables("PatientTrackRecrod") IsNot Nothing Then datasetLocal.Tables("PatientTrackRecrod").Clear()
                    da.Fill(datasetLocal, "PatientTrackRecrod")
                    cmd.Parameters.Clear()
                    If datasetLocal.Tables("PatientTrackRecrod").Rows.Count > 0 Then
                        TextBoxWard.Text = datasetLocal.Tables("PatientTrackRecrod").Rows(0).Item("Ward")
                        TextBoxBed.Text = datasetLocal.Tables("PatientTrackRecrod").Rows(0).Item("Bed")
                        TextBoxCabin.Text = datasetLocal.Tables("PatientTrackRecrod").Rows(0).Item("Cabin")
                    Else
                        TextBoxWard.Text = ""
                        TextBoxBed.Text = ""
                        TextBoxCabin.Text = ""
                    End If
                Else
                    TextBoxPatientName.Text = ""
                    TextBoxPatientAddress.Text = ""
                    ComboBoxPatientDistrict.Text = ""
                    TextBoxMobile.Text = ""
                    TextBoxHealthCard.Text = ""
                    TextBoxPatientEmail.Text = ""
                    TextBoxWard.Text = ""
                    TextBoxBed.Text = ""
                    TextBoxCabin.Text = ""
                End If
            End With
        End If
    End Sub
    ''' <summary>
    ''' Loads the registration's test items into the shared ds. Setting TextBoxPatientID below fires
    ''' the patient lookup, which fills the details when the ID has at least eight characters.
    ''' </summary>
    Private Sub TextBoxTrackNumber_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTrackNumber.TextChanged
        Try
            ' Only items with JobType 'T' and IrregularService 0 count as tests; the referring
            ' doctor's display name is built by a subquery in the same "name (status)" form used
            ' at load.
            SqlText = "select r.TrackNumber, PatientID, ServiceTitle, ReferredBy, (select Top 1 Doctor_Name + ' (' + Doctor_Status + ')' from DoctorSetup where Doctor_Code=ReferredBy) as ReferredByName from Registration r inner join RegistrationItems ri on r.TrackNumber = ri. Tracknumber Left Outer join ServiceSetup on ri.Description = ServiceSetup.ServiceCode where r.TrackNumber=? and ri.JobType='T' and IrregularService=0"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@TrackNumber", TextBoxTrackNumber.Text)
            da.SelectCommand = cmd
            If ds.Tables("RegistrationItems") IsNot Nothing Then ds.Tables("RegistrationItems").Clear()
            da.Fill(ds, "RegistrationItems")
            cmd.Parameters.Clear()
            If ds.Tables("RegistrationItems").Rows.Count > 0 Then
                With ds.Tables("RegistrationItems")
                    TextBoxPatientID.Text = .Rows(0).Item("PatientId")
                    ComboBoxRefferedBy.Text = .Rows(0).Item("ReferredByName")
                    ' The combo is narrowed to this registration's tests, using ServiceTitle as
                    ' both text and value.
                    PopulateComboV2(ComboBoxTests, ds.Tables("RegistrationItems"), "ServiceTitle", "ServiceTitle")
                End With
            Else
                TextBoxPatientID.Text = ""
                ComboBoxRefferedBy.Text = ""
                ' With no matching registration the full service list is restored, undoing the
                ' narrowing above.
                LoadServices()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub LabelFile_Click(sender As Object, e As EventArgs) Handles LabelFile.Click
        Try
            Dim openFileDialog1 As New OpenFileDialog()
            With openFileDialog1
                .CheckFileExists = True
                .ShowReadOnly = False
                ' FilterIndex is 1-based, so the second entry, the bitmap group, is selected when
                ' the dialog opens.
                .Filter = "All Files|*.*|Bitmap Files (*)|*.bmp;*.png;*.gif;*.jpg|DICOM Files|*.dcm"
                .FilterIndex = 2

                If (.ShowDialog() = DialogResult.OK) Then
                    Dim newFile As String
                    ' GetExtension keeps its leading dot, so for companyTitle "City Lab." and
                    ' C:\img\scan.jpg the copy is C:\img\City_Lab_scan..jpg, written beside the
                    ' original.
                    newFile = IO.Path.GetDirectoryName(.FileName) & "\" & companyTitle.Replace(" ", "_").Replace(".", "") & "_" & System.IO.Path.GetFileNameWithoutExtension(.FileName) & "." & System.IO.Path.GetExtension(.FileName)
                    ' CopyFile without the overwrite flag throws when the target exists, so an
                    ' earlier copy is removed first.
                    If System.IO.File.Exists(newFile) Then
                        System.IO.File.Delete(newFile)
                    End If
                    My.Computer.FileSystem.CopyFile(.FileName, newFile)

                    ' TextBoxFile holds the copy's path, which becomes the row's FileLocation and
                    ' is the file sent and later deleted. TextBoxFileName gets the original base
                    ' name without the prefix; changing it triggers the feedback lookup.
                    TextBoxFile.Text = newFile
                    TextBoxFileName.Text = System.IO.Path.GetFileNameWithoutExtension(.FileName)
                    ComboBoxFileType.Text = System.IO.Path.GetExtension(.FileName)
                    ' The match is case-sensitive, so only a lower-case .dcm shows the placeholder
                    ' icon. Any load error here is reported by the Catch below.
                    ReleaseLogoImage()
                    If System.IO.Path.GetExtension(.FileName) = ".dcm" Then
                        PictureBoxLogo.Image = PictureBoxDicom.Image
                    Else
                        ' Image.FromFile keeps the original file open while the image lives, which
                        ' is why ReleaseLogoImage disposes the previous image before a new one is
                        ' loaded.
                        PictureBoxLogo.Image = System.Drawing.Image.FromFile(.FileName)
                    End If
                Else
                    Exit Sub
                End If
            End With


        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
    ''' <summary>
    ''' Detaches the picture before disposing it so the PictureBox never paints a disposed image;
    ''' the shared DICOM placeholder is skipped, since disposing it would break PictureBoxDicom too.
    ''' </summary>
    Private Sub ReleaseLogoImage()
        Dim oldImage As System.Drawing.Image = PictureBoxLogo.Image
        PictureBoxLogo.Image = Nothing
        If oldImage IsNot Nothing AndAlso oldImage IsNot PictureBoxDicom.Image Then oldImage.Dispose()
    End Sub
    ''' <summary>
    ''' Checks run in order: file, patient name, test, then the file name against stored uploads and
    ''' then against rows already queued.
    ''' </summary>
    Private Sub ButtonAddTrack_Click(sender As Object, e As EventArgs) Handles ButtonAddTrack.Click
        If TextBoxFile.Text = "" Then
            MessageBox.Show("Select File", belnelor)
            LabelFile.Focus()
        ElseIf TextBoxPatientName.Text = "" Then
            MessageBox.Show("Set Patient Name", belnelor)
            TextBoxPatientName.Focus()
        ElseIf ComboBoxTests.Text = "" Then
            MessageBox.Show("Set Test Name", belnelor)
            ComboBoxTests.Focus()
        Else
            Dim getFileName As String = ""
            ' Duplicates are judged by the base file name alone, so the same name with a different
            ' extension or patient is still refused.
            SqlText = "Select FileName FROM [PatientFileUploadForDoctorFeedback] Where FileName=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@FileName", TextBoxFileName.Text)
            da.SelectCommand = cmd
            If datasetLocal.Tables("ExistingFileName") IsNot Nothing Then datasetLocal.Tables("ExistingFileName").Clear()
            da.Fill(datasetLocal, "ExistingFileName")
            cmd.Parameters.Clear()
            If datasetLocal.Tables("ExistingFileName").Rows.Count > 0 Then
                getFileName = Convert.ToString(datasetLocal.Tables("ExistingFileName").Rows(0).Item("FileName"))
            End If
            If getFileName <> "" Then
                MessageBox.Show("This File Name already exists.", belnelor)
            Else
                Dim i As Integer
                For i = 0 To DataGridView1.Rows.Count - 1
                    ' Under VB's loose comparison an empty cell equals "", so a blank file name
                    ' would also count as a match here.
                    If DataGridView1.Item("FileName", i).Value = TextBoxFileName.Text Then
                        MessageBox.Show("File Name already exits", belnelor)
                        Exit Sub
                    End If
                Next
                Try
                    Dim rowCount As Integer
                    ' The count taken before Add is the index the new row receives when the grid
                    ' holds only committed rows; for example, with rows 0 and 1 present it is 2.
                    rowCount = DataGridView1.Rows.Count

                    DataGridView1.Rows.Add()
                    ' These column names must match those read back by ButtonSendImage_Click,
                    ' which builds its insert parameters from the same names.
                    DataGridView1.Item("FileName", rowCount).Value = TextBoxFileName.Text
                    DataGridView1.Item("FileLocation", rowCount).Value = TextBoxFile.Text
                    DataGridView1.Item("FileType", rowCount).Value = ComboBoxFileType.Text
                    DataGridView1.Item("TrackNumber", rowCount).Value = TextBoxTrackNumber.Text
                    DataGridView1.Item("PatientName", rowCount).Value = TextBoxPatientName.Text
                    DataGridView1.Item("PatientAge", rowCount).Value = TextBoxAge.Text
                    DataGridView1.Item("PatientSex", rowCount).Value = ComboBoxSex.Text
                    DataGridView1.Item("PatientAddress", rowCount).Value = TextBoxPatientAddress.Text
                    DataGridView1.Item("PatientDistrict", rowCount).Value = ComboBoxPatientDistrict.Text
                    DataGridView1.Item("PatientPS", rowCount).Value = ComboBoxPoliceStation.Text
                    DataGridView1.Item("PatientHealthCardNo", rowCount).Value = TextBoxHealthCard.Text
                    DataGridView1.Item("PatientEmail", rowCount).Value = TextBoxPatientEmail.Text
                    DataGridView1.Item("PatientWard", rowCount).Value = TextBoxWard.Text
                    DataGridView1.Item("PatientBed", rowCount).Value = TextBoxBed.Text
                    DataGridView1.Item("PatientCabin", rowCount).Value = TextBoxCabin.Text
                    DataGridView1.Item("PatientPhone", rowCount).Value = TextBoxMobile.Text
                    DataGridView1.Item("TestName", rowCount).Value = ComboBoxTests.Text
                    DataGridView1.Item("ReferBy", rowCount).Value = ComboBoxRefferedBy.Text
                    DataGridView1.Item("Remarks", rowCount).Value = TextBoxRemarks.Text
                Catch ex As Exception
                    MessageBox.Show(ex.Message, belnelor)
                End Try
            End If
        End If

    End Sub
    ''' <summary>
    ''' Each row is sent and then recorded. A row whose send does not return "File Sent" is skipped
    ''' and the loop continues. An insert error closes the connection and leaves the remaining rows
    ''' unprocessed.
    ''' </summary>
    Private Sub ButtonSendImage_Click(sender As Object, e As EventArgs) Handles ButtonSendImage.Click
        If DataGridView1.Rows.Count = 0 Then
            Exit Sub
        End If
        For k = 0 To DataGridView1.Rows.Count - 1
            ' Blank and Nothing cells both compare equal to "" here, so either stops the send
            ' before any file goes out.
            If DataGridView1.Item("FileName", k).Value = "" Then
                MessageBox.Show("Please Provide File Name.", belnelor)
                Exit Sub
            End If
        Next
        ' The prompt appears only after every row has a file name.
        If MessageBox.Show("Are you sure to send file?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then Exit Sub

        Try
            Dim sReturnValue As String = ""
            Dim fullPath As String = ""
            For m = 0 To DataGridView1.Rows.Count - 1
                ' Only the exact string "File Sent" is treated as success; any other return leaves
                ' that row's copy on disk and its Sent cell unset.
                sReturnValue = PMS_DataExport.SendFile(TextBoxServerName.Text, TextBoxServerPort.Text, DataGridView1.Item("FileLocation", m).Value)
                If sReturnValue = "File Sent" Then
                    SqlText = "Insert Into PatientFileUploadForDoctorFeedback([FileName],[Filetype],[TrackNumber],[PatientName],[PatientAge],[PatientSex],[PatientAddress],[PatientDistrict],[PatientPS],[PatientHealthCardNo],[PatientEmail],[PatientWard],[PatientBed],[PatientCabin],[PatientPhone],[TestName],[ReferBy],[Remarks],[EntryBy]) Values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
                    cmd = New OleDbCommand(SqlText, Conn)
                    cmd.CommandType = CommandType.Text
                    ' The order of these names must follow the INSERT column list, because OleDb
                    ' fills the placeholders by position; Convert.ToString turns an empty cell
                    ' into "".
                    For Each columnName As String In New String() {"FileName", "FileType", "TrackNumber", "PatientName", "PatientAge", "PatientSex", "PatientAddress", "PatientDistrict", "PatientPS", "PatientHealthCardNo", "PatientEmail", "PatientWard", "PatientBed", "PatientCabin", "PatientPhone", "TestName", "ReferBy", "Remarks"}
                        cmd.Parameters.AddWithValue("@" & columnName, Convert.ToString(DataGridView1.Item(columnName, m).Value))
                    Next
                    cmd.Parameters.AddWithValue("@EntryBy", Convert.ToString(UserName))
                    ' Fill opens and closes a closed connection on its own, but ExecuteNonQuery
                    ' needs it open; closing it again on both paths keeps later Fill calls
                    ' working.
                    Conn.Open()
                    Try
                        cmdresults = cmd.ExecuteNonQuery
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                        cmd.Parameters.Clear()
                        Conn.Close()
                        Exit Sub
                    End Try
                    cmd.Parameters.Clear()
                    Conn.Close()

                    ' The deleted file is the prefixed copy made in LabelFile_Click, not the file
                    ' the user picked.
                    DataGridView1.Item("Sent", m).Value = 1
                    If System.IO.File.Exists(DataGridView1.Item("FileLocation", m).Value) Then
                        System.IO.File.Delete(DataGridView1.Item("FileLocation", m).Value)
                    End If
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try

    End Sub
    ''' <summary>
    ''' Only stored rows with non-null feedback match; when there are several, the first returned is
    ''' shown. With none, the feedback boxes are cleared and the date reset to today.
    ''' </summary>
    Private Sub TextBoxFileName_TextChanged(sender As Object, e As EventArgs) Handles TextBoxFileName.TextChanged
        Try
            SqlText = "SELECT [FeedBackBy],[FeedBackOn],[FeedBack] FROM [PatientFileUploadForDoctorFeedback] Where FileName=? and FeedBack is not null"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@FileName", TextBoxFileName.Text)
            da.SelectCommand = cmd
            If datasetLocal.Tables("FeedBackup") IsNot Nothing Then datasetLocal.Tables("FeedBackup").Clear()
            da.Fill(datasetLocal, "FeedBackup")
            cmd.Parameters.Clear()
            If datasetLocal.Tables("FeedBackup").Rows.Count > 0 Then
                ' The values are assigned as returned, so FeedBackBy and FeedBackOn must be
                ' non-null whenever FeedBack is.
                RichTextBoxDoctorFeedback.Text = datasetLocal.Tables("FeedBackup").Rows(0).Item("FeedBack")
                TextBoxFeedbackBy.Text = datasetLocal.Tables("FeedBackup").Rows(0).Item("FeedBackBy")
                DateTimePickerFeedBackOn.Value = datasetLocal.Tables("FeedBackup").Rows(0).Item("FeedBackOn")
            Else
                RichTextBoxDoctorFeedback.Text = ""
                TextBoxFeedbackBy.Text = ""
                DateTimePickerFeedBackOn.Value = Now.Date
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
    ''' <summary>
    ''' Both the feedback text and its author are required, followed by a confirmation, before the
    ''' update runs.
    ''' </summary>
    Private Sub ButtonSaveFeedback_Click(sender As Object, e As EventArgs) Handles ButtonSaveFeedback.Click
        Try
            If RichTextBoxDoctorFeedback.Text = "" Then
                MessageBox.Show("Write Feedback", belnelor)
                RichTextBoxDoctorFeedback.Focus()
                Exit Sub
            ElseIf TextBoxFeedbackBy.Text = "" Then
                MessageBox.Show("Set Feedback by", belnelor)
                TextBoxFeedbackBy.Focus()
                Exit Sub
            End If
            If MessageBox.Show("Are you confirm to save feedbackup?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            ' FeedBackOn comes from the server's getdate(), not from the date picker. Every row
            ' with this file name is updated, which is why Add refuses duplicate names.
            SqlText = "Update PatientFileUploadForDoctorFeedback set [FeedBackBy]=?,[FeedBackOn]=getdate(),[FeedBack]=? FROM [PatientFileUploadForDoctorFeedback] Where FileName=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@FeedBackBy", TextBoxFeedbackBy.Text)
            cmd.Parameters.AddWithValue("@FeedBack", RichTextBoxDoctorFeedback.Text)
            cmd.Parameters.AddWithValue("@FileName", TextBoxFileName.Text)
            da.SelectCommand = cmd
            If datasetLocal.Tables("UpdateFeedBackup") IsNot Nothing Then datasetLocal.Tables("UpdateFeedBackup").Clear()
            ' Fill still executes the UPDATE; since the statement returns no rows, the table it
            ' names stays empty.
            da.Fill(datasetLocal, "UpdateFeedBackup")
            cmd.Parameters.Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
    ''' <summary>
    ''' Clearing the file name also runs the feedback lookup for an empty name.
    ''' </summary>
    Private Sub LabelClear_Click(sender As Object, e As EventArgs) Handles LabelClear.Click
        ReleaseLogoImage()
        TextBoxFileName.Text = ""
        TextBoxFile.Text = ""
    End Sub
    ''' <summary>
    ''' Clearing the track number runs its lookup as well, which finds no registration and reloads
    ''' the full service list.
    ''' </summary>
    Private Sub LabelClearGrid_Click(sender As Object, e As EventArgs) Handles LabelClearGrid.Click
        DataGridView1.Rows.Clear()
        ReleaseLogoImage()
        TextBoxFileName.Text = ""
        TextBoxFile.Text = ""
        TextBoxTrackNumber.Text = ""
    End Sub
End Class
