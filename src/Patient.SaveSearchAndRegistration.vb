Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class Patient
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the patient: a new one (no ID, or Auto Code ticked) gets the next ID, the two-digit
    ''' year and a six-digit serial as the registration gives it; an existing one is updated. Opened
    ''' by a registration form (PassTextbox), the form closes and hands the ID back.
    ''' </summary>
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        ' Nothing is written unless NotValidData accepts every field.
        If NotValidData() Then Exit Sub
        ' The patient is new when Auto Code is ticked, the ID box is empty, or the typed ID has no
        ' Patient row; a typed but unknown ID is therefore inserted under that ID rather than
        ' generated.
        Dim NewPatient As Boolean = CheckBoxAutoCode.Checked Or TextBoxPatientId.Text.Trim = "" Or GetSingleData("Patient", "PatientID", "select PatientID from Patient where PatientID=?", TextBoxPatientId.Text.Trim) = ""
        If MessageBox.Show(IIf(NewPatient, "Do you want to save?", "Do you want to update?"), mazedatech, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' An ID is generated only when Auto Code is ticked or the box is empty, never for a typed
        ' unknown ID.
        If NewPatient And (CheckBoxAutoCode.Checked Or TextBoxPatientId.Text.Trim = "") Then
            Dim Year As String = Now.ToString("yy")
            ' The ID is the two-digit year followed by a six-digit serial taken as the year's
            ' highest serial plus one: if the highest is 41, the new ID is the year followed by
            ' "000042"; with none yet this year an empty result gives Val 0, so the serial is
            ' "000001".
            TextBoxPatientId.Text = Year & Microsoft.VisualBasic.Right("000000" & (Val(GetSingleData("Patient", "Serial", "select max(cast(substring(PatientId, 3, 6) as integer)) as Serial from Patient where PatientId like ?", Year & "%")) + 1), 6)
        End If
        ' The birth date is counted back from today, years first, then months, then days; for
        ' example 30 years 2 months 5 days subtracts 30 years, then 2 months, then 5 days from
        ' today's date.
        Dim BirthDate As Date = Now.Date.AddYears(-Val(ComboBoxPatientAgeYear.Text)).AddMonths(-Val(ComboBoxPatientAgeMonth.Text)).AddDays(-Val(ComboBoxPatientAgeDay.Text))
        ' With no picture the image parameter becomes DBNull below; otherwise the picture box's
        ' current image, even the default one, is stored as bytes.
        bytImage = IIf(PictureBoxPatient.Image Is Nothing, Nothing, ConvertImagetoBytes(PictureBoxPatient.Image))
        If NewPatient Then
            ' Both statements list the same columns in the same order, with PatientId last, so one
            ' value array serves both; OleDb binds ? markers by position, not name, and only an
            ' insert sets EntryOn, from the server clock.
            SqlText = "INSERT INTO Patient (PatientName, PatientAddressLine1, PatientAddressLine2, PatientCity, PatientPoliceStation, PatientUnion, PatientZipCode, PatientCountry, PatientSex, PatientBirthDate, PatientPhone1, PatientPhone2, PatientEmailAddress, PatientFather, PatientSpouse, PatientMother, PatientCareOf, HealthCardType, HealthCardIssueDate, HealthCardExpireDate, HealthCardAllowed, PatientBloodGroup, PatientReligion, PatientEducation, PatientOccupation, PatientMaritalStatus, PatientOtherAddress, PatientPostOffice, PatientWardNo, NID, PatientStatus, PatientImage, EntryBy, EntryOn, PatientId) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,getdate(),?)"
        Else
            SqlText = "UPDATE Patient SET PatientName=?, PatientAddressLine1=?, PatientAddressLine2=?, PatientCity=?, PatientPoliceStation=?, PatientUnion=?, PatientZipCode=?, PatientCountry=?, PatientSex=?, PatientBirthDate=?, PatientPhone1=?, PatientPhone2=?, PatientEmailAddress=?, PatientFather=?, PatientSpouse=?, PatientMother=?, PatientCareOf=?, HealthCardType=?, HealthCardIssueDate=?, HealthCardExpireDate=?, HealthCardAllowed=?, PatientBloodGroup=?, PatientReligion=?, PatientEducation=?, PatientOccupation=?, PatientMaritalStatus=?, PatientOtherAddress=?, PatientPostOffice=?, PatientWardNo=?, NID=?, PatientStatus=?, PatientImage=?, EntryBy=? WHERE PatientId=?"
        End If
        cmd = New OleDbCommand(SqlText, Conn)
        ' Only the text before the first comma of the police station is stored, so "A, B" is saved
        ' as "A"; the same split is used when listing unions.
        For Each Value As Object In New Object() {TextBoxPatientName.Text.Trim, TextBoxPatientAddressLine1.Text, TextBoxHealthCard.Text.Trim, ComboBoxDistrict.Text.Trim, ComboBoxPoliceStation.Text.Split(",")(0).Trim, ComboBoxPatientUnion.Text, TextBoxPatientZipCode.Text, ComboBoxCountry.Text, ComboBoxSex.Text, BirthDate,
                TextBoxPatientPhone1.Text, TextBoxPatientPhone2.Text, TextBoxPatientEmailAddress.Text, TextBoxFather.Text, TextBoxSpouse.Text, TextBoxPatientMother.Text, TextBoxCareOfCode.Text, ComboBoxHealthCardType.Text, DateTimePickerHealtechCardIssueDate.Value.Date, DateTimePickerHealthCardExpireDate.Value.Date, Val(ComboBoxHealthCardAllowed.Text),
                ComboBoxPatientBloodGroup.Text, ComboBoxPatientReligion.Text, ComboBoxPatientEducation.Text, ComboBoxPatientOccupation.Text, ComboBoxMaritalStatus.Text, TextBoxPatientOtherAddress.Text, TextBoxPatientPostOffice.Text, TextBoxPatientWardNo.Text, TextBoxNID.Text, CheckBoxActive.Checked, If(bytImage, CObj(DBNull.Value)), UserName, TextBoxPatientId.Text.Trim}
            cmd.Parameters.AddWithValue("?", Value)
        Next
        Try
            Conn.Open()
            cmdresults = cmd.ExecuteNonQuery()
            Conn.Close()
        Catch ex As Exception
            ' On failure the form stays as it was, Auto Code still ticked, so the save can be
            ' retried.
            Conn.Close()
            MessageBox.Show(ex.Message, mazedatech)
            Exit Sub
        End Try
        ' Unticking Auto Code means a second save updates this ID instead of generating another.
        CheckBoxAutoCode.Checked = False
        LoadDataP("SELECT * FROM Patient WHERE PatientId=?", TextBoxPatientId.Text.Trim)
        ' When opened for selection, closing hands the new or updated ID back through
        ' NewPatient_FormClosed.
        If Checker = 1 Then Close()
    End Sub

    ''' <summary>
    ''' Shows the patient's details in the fields: name, address, phones, family, card and photo.
    ''' </summary>
    Private Sub LoadPatient(ByVal PatientId As String)
        SqlText = "SELECT * FROM Patient WHERE PatientId=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@PatientId", PatientId)
        da.SelectCommand = cmd
        If ds.Tables("PatientDetails") IsNot Nothing Then ds.Tables("PatientDetails").Clear()
        da.Fill(ds, "PatientDetails")
        ' With no matching row the fields keep whatever they already show.
        If ds.Tables("PatientDetails").Rows.Count < 1 Then Exit Sub
        With ds.Tables("PatientDetails").Rows(0)
            TextBoxPatientName.Text = .Item("PatientName") & ""
            TextBoxPatientAddressLine1.Text = .Item("PatientAddressLine1") & ""
            TextBoxHealthCard.Text = .Item("PatientAddressLine2") & ""
            ComboBoxDistrict.Text = .Item("PatientCity") & ""
            ComboBoxPoliceStation.Text = .Item("PatientPoliceStation") & ""
            ComboBoxPatientUnion.Text = .Item("PatientUnion") & ""
            TextBoxPatientZipCode.Text = .Item("PatientZipCode") & ""
            ComboBoxCountry.Text = .Item("PatientCountry") & ""
            ComboBoxSex.Text = .Item("PatientSex") & ""
            If Not IsDBNull(.Item("PatientBirthDate")) Then
                ' The age string from the database function is split by fixed positions:
                ' characters 1 to 3 are years, 4 to 5 months, 6 to 7 days, so "0300205" gives 30,
                ' 2 and 5.
                Dim Age As String = GetSingleData("Patient", "Age", "select dbo.getYearMonthDayV3(PatientBirthDate, CURRENT_TIMESTAMP) as Age from Patient where PatientId=?", PatientId)
                ComboBoxPatientAgeYear.Text = Val(Mid(Age, 1, 3))
                ComboBoxPatientAgeMonth.Text = Val(Mid(Age, 4, 2))
                ComboBoxPatientAgeDay.Text = Val(Mid(Age, 6, 2))
            End If
            TextBoxPatientPhone1.Text = .Item("PatientPhone1") & ""
            TextBoxPatientPhone2.Text = .Item("PatientPhone2") & ""
            TextBoxPatientEmailAddress.Text = .Item("PatientEmailAddress") & ""
            TextBoxFather.Text = .Item("PatientFather") & ""
            TextBoxSpouse.Text = .Item("PatientSpouse") & ""
            TextBoxPatientMother.Text = .Item("PatientMother") & ""
            TextBoxCareOfCode.Text = .Item("PatientCareOf") & ""
            ComboBoxHealthCardType.Text = .Item("HealthCardType") & ""
            ComboBoxPatientBloodGroup.Text = .Item("PatientBloodGroup") & ""
            ComboBoxPatientReligion.Text = .Item("PatientReligion") & ""
            ComboBoxPatientEducation.Text = .Item("PatientEducation") & ""
            ComboBoxPatientOccupation.Text = .Item("PatientOccupation") & ""
            ComboBoxMaritalStatus.Text = .Item("PatientMaritalStatus") & ""
            TextBoxPatientOtherAddress.Text = .Item("PatientOtherAddress") & ""
            TextBoxPatientPostOffice.Text = .Item("PatientPostOffice") & ""
            TextBoxPatientWardNo.Text = .Item("PatientWardNo") & ""
            TextBoxNID.Text = .Item("NID") & ""
            ' A null status counts as active, and a null image shows the default picture.
            CheckBoxActive.Checked = IIf(IsDBNull(.Item("PatientStatus")), True, .Item("PatientStatus"))
            PictureBoxPatient.Image = IIf(IsDBNull(.Item("PatientImage")), PictureBoxDefaultImage.Image, ConvertBytesToImage(.Item("PatientImage")))
        End With
    End Sub

    Private Sub TextBoxPatientId_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPatientId.TextChanged
        ' Shorter IDs are ignored so partial typing does not query; a generated ID is exactly
        ' eight characters (two year digits and six serial digits), so the patient loads on the
        ' eighth character, and also whenever a save or a grid click sets the ID.
        If Len(TextBoxPatientId.Text.Trim) < 8 Then Exit Sub
        DrawBarCode(TextBoxPatientId.Text.Trim, PictureBoxPatientIDBarcode, 1, 18)
        LoadPatient(TextBoxPatientId.Text.Trim)
    End Sub

    Private Sub ButtonClear_Click(sender As Object, e As EventArgs) Handles ButtonClear.Click
        ' Clearing the ID also fires its TextChanged handler, which exits because the text is
        ' shorter than eight characters; the age boxes are left empty, so validation rejects a
        ' save until an age is entered.
        For Each Box As Control In New Control() {TextBoxPatientId, TextBoxPatientName, TextBoxPatientAddressLine1, TextBoxHealthCard, ComboBoxDistrict, ComboBoxPoliceStation, ComboBoxPatientUnion, TextBoxPatientZipCode, ComboBoxCountry, TextBoxPatientPhone1, TextBoxPatientPhone2, TextBoxPatientEmailAddress, TextBoxFather, TextBoxSpouse, TextBoxPatientMother, TextBoxCareOfCode, ComboBoxPatientCareOf, ComboBoxHealthCardType, ComboBoxPatientBloodGroup, ComboBoxPatientReligion, ComboBoxPatientEducation, ComboBoxPatientOccupation, ComboBoxMaritalStatus, TextBoxPatientOtherAddress, TextBoxPatientPostOffice, TextBoxPatientWardNo, TextBoxNID, ComboBoxPatientAgeYear, ComboBoxPatientAgeMonth, ComboBoxPatientAgeDay}
            Box.Text = ""
        Next
        CheckBoxActive.Checked = True
        PictureBoxPatient.Image = PictureBoxDefaultImage.Image
        PictureBoxPatientIDBarcode.Image = Nothing
        DataGridView2.Rows.Clear()
        TextBoxPatientName.Focus()
    End Sub

    Private Sub LabelSelectImage_Click(sender As Object, e As EventArgs) Handles LabelSelectImage.Click
        Dim Dialog As New OpenFileDialog
        Dialog.Filter = "Images|*.jpg;*.jpeg;*.png;*.bmp;*.gif"
        If Dialog.ShowDialog() <> DialogResult.OK Then Exit Sub
        PictureBoxPatient.Image = Image.FromFile(Dialog.FileName)
    End Sub

    Private Sub LabelClear_Click(sender As Object, e As EventArgs) Handles LabelClear.Click
        PictureBoxPatient.Image = PictureBoxDefaultImage.Image
        ' The photo reverts to the default picture, which a later save still stores, because
        ' ButtonSave reads the picture box.
        bytImage = Nothing
    End Sub

    Private Sub CheckBoxAutoCode_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAutoCode.CheckedChanged
        ' While Auto Code is ticked the ID cannot be typed and is emptied, so the next save treats
        ' the patient as new and generates the ID.
        TextBoxPatientId.ReadOnly = CheckBoxAutoCode.Checked
        If CheckBoxAutoCode.Checked Then TextBoxPatientId.Text = ""
    End Sub

    ''' <summary>
    ''' A birth date picked gives the age in years, months and days.
    ''' </summary>
    Private Sub DateTimePickerBirthDate_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerBirthDate.ValueChanged
        ' Uses the same fixed-position age format as LoadPatient; an empty result leaves the age
        ' boxes as they were.
        Dim Age As String = GetSingleData("AdminPage", "Age", "select dbo.getYearMonthDayV3(?, CURRENT_TIMESTAMP) as Age", DateTimePickerBirthDate.Value.Date)
        If Age = "" Then Exit Sub
        ComboBoxPatientAgeYear.Text = Val(Mid(Age, 1, 3))
        ComboBoxPatientAgeMonth.Text = Val(Mid(Age, 4, 2))
        ComboBoxPatientAgeDay.Text = Val(Mid(Age, 6, 2))
    End Sub

    ''' <summary>
    ''' The police stations offered are those of the district typed.
    ''' </summary>
    Private Sub ComboBoxDistrict_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxDistrict.TextChanged
        ' The police stations are requeried only when the text exactly matches a listed district,
        ' not on every keystroke.
        If ComboBoxDistrict.FindStringExact(ComboBoxDistrict.Text) < 0 Then Exit Sub
        SqlText = "select '' as Thana union select Thana from BangladeshLocationsThana where District=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@District", ComboBoxDistrict.Text.Trim)
        da.SelectCommand = cmd
        If ds.Tables("PatientThana") IsNot Nothing Then ds.Tables("PatientThana").Clear()
        da.Fill(ds, "PatientThana")
        ' The typed police station is saved and restored around the refill so that repopulating
        ' the list does not lose it.
        Dim Typed As String = ComboBoxPoliceStation.Text
        PopulateCombo(ComboBoxPoliceStation, ds, "PatientThana", "Thana")
        ComboBoxPoliceStation.Text = Typed
    End Sub

    ''' <summary>
    ''' The unions offered are those already recorded for the police station typed.
    ''' </summary>
    Private Sub ComboBoxPoliceStation_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxPoliceStation.TextChanged
        ' Unions come from earlier patient records rather than a lookup table, blank ones
        ' excluded; the station is matched on its text before the first comma, as ButtonSave
        ' stores it.
        If ComboBoxPoliceStation.FindStringExact(ComboBoxPoliceStation.Text) < 0 Then Exit Sub
        SqlText = "select '' as PatientUnion union select distinct PatientUnion from Patient where PatientPoliceStation=? and coalesce(PatientUnion,'')<>''"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@PoliceStation", ComboBoxPoliceStation.Text.Split(",")(0).Trim)
        da.SelectCommand = cmd
        If ds.Tables("PatientUnionList") IsNot Nothing Then ds.Tables("PatientUnionList").Clear()
        da.Fill(ds, "PatientUnionList")
        Dim Typed As String = ComboBoxPatientUnion.Text
        PopulateCombo(ComboBoxPatientUnion, ds, "PatientUnionList", "PatientUnion")
        ComboBoxPatientUnion.Text = Typed
    End Sub

    ''' <summary>
    ''' A health card type chosen is valid for a year from its issue; no type, no card.
    ''' </summary>
    Private Sub ComboBoxHealthCardType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxHealthCardType.SelectedIndexChanged
        ' Clearing the card type also clears the card number, so the card checks in NotValidData
        ' are skipped.
        If ComboBoxHealthCardType.Text.Trim = "" Then
            TextBoxHealthCard.Text = ""
            Exit Sub
        End If
        ' The expiry is one year after the issue date, and an empty or zero allowance becomes 1.
        DateTimePickerHealthCardExpireDate.Value = DateTimePickerHealtechCardIssueDate.Value.Date.AddYears(1)
        If Val(ComboBoxHealthCardAllowed.Text) = 0 Then ComboBoxHealthCardAllowed.Text = "1"
    End Sub

    Private Sub TextBoxCareOfCode_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCareOfCode.TextChanged
        If ds.Tables("PatientCareOf") Is Nothing Then Exit Sub
        ' The code is looked up in the care-of table cached by PopulateLocalCombos, with quotes
        ' doubled for the DataTable filter syntax; an unknown code leaves the shown name
        ' unchanged.
        Dim Rows() As DataRow = ds.Tables("PatientCareOf").Select("CAREOF_CODE = '" & TextBoxCareOfCode.Text.Trim.Replace("'", "''") & "'")
        If Rows.Length > 0 Then ComboBoxPatientCareOf.Text = Rows(0)("CAREOF_NAME")
    End Sub

    ''' <summary>
    ''' LoadDataP for a query whose ? markers take Values in order.
    ''' </summary>
    Public Sub LoadDataP(ByVal SqlText As String, ByVal ParamArray Values() As Object)
        ' Values are added in order because OleDb fills ? markers by position; as in the
        ' one-argument version, an empty result leaves the grid untouched, which is why the search
        ' handlers clear it first.
        Dim ds As New DataSet
        cmd = New OleDbCommand(SqlText, Conn)
        For Each Value As Object In Values
            cmd.Parameters.AddWithValue("?", Value)
        Next
        da.SelectCommand = cmd
        da.Fill(ds, "Patient")
        If ds.Tables("Patient").Rows.Count < 1 Then Exit Sub
        DataGridView1.Rows.Clear()
        With ds.Tables("Patient")
            For i As Integer = 0 To .Rows.Count - 1
                DataGridView1.Rows.Add()
                DataGridView1.Item("PatientID", i).Value = .Rows(i).Item("PatientID")
                DataGridView1.Item("PatientName", i).Value = .Rows(i).Item("PatientName")
                DataGridView1.Item("PatientAddressLine2", i).Value = .Rows(i).Item("PatientAddressLine2")
                DataGridView1.Item("PatientPhone2", i).Value = "*******" & Microsoft.VisualBasic.Right(.Rows(i).Item("PatientPhone2") & "", 4)
                If .Columns.Contains("PatientCareOf") Then DataGridView1.Item("PatientCareOf", i).Value = .Rows(i).Item("PatientCareOf")
            Next i
        End With
    End Sub

    ''' <summary>
    ''' Finds patients by ID, name, phone, health card number or care-of, whichever are filled.
    ''' </summary>
    Private Sub ButtonSearch_Click(sender As Object, e As EventArgs) Handles ButtonSearch.Click
        Dim Filter As String = ""
        Dim Values As New List(Of Object)
        ' Each pair links a search box to a column; every filled box adds "and Column like ?" with
        ' "%text%", so name "ab" and phone "55" give "WHERE 1=1 and PatientName like ? and
        ' PatientPhone2 like ?" bound to "%ab%" and "%55%".
        For Each Part As Object() In New Object()() {New Object() {TextBoxSearchByPatientID, "PatientId"}, New Object() {TextBoxSearchByPatientName, "PatientName"}, New Object() {TextBoxSearchByPatientPhone, "PatientPhone2"}, New Object() {TextBoxSearchByHealthCardNo, "PatientAddressLine2"}, New Object() {TextBoxSearchByCareOf, "PatientCareOf"}}
            If CType(Part(0), TextBox).Text.Trim <> "" Then Filter = Filter & " and " & Part(1) & " like ?" : Values.Add("%" & CType(Part(0), TextBox).Text.Trim & "%")
        Next
        DataGridView1.Rows.Clear()
        ' "1=1" lets every condition start with "and"; with no box filled the newest 500 patients
        ' are listed.
        LoadDataP("SELECT top 500 * FROM Patient WHERE 1=1" & Filter & " order by PatientId desc", Values.ToArray())
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' The quick search waits for three characters; the same pattern is passed three times
        ' because each ? marker takes its own value.
        If TextBoxSearchValue.Text.Trim.Length < 3 Then Exit Sub
        Dim Value As String = "%" & TextBoxSearchValue.Text.Trim & "%"
        DataGridView1.Rows.Clear()
        LoadDataP("SELECT top 500 * FROM Patient WHERE PatientId like ? or PatientName like ? or PatientPhone2 like ? order by PatientId desc", Value, Value, Value)
    End Sub

    ''' <summary>
    ''' The patient of a track number (a day or an evening registration).
    ''' </summary>
    Private Sub ButtonSearchByTrackNo_Click(sender As Object, e As EventArgs) Handles ButtonSearchByTrackNo.Click
        Dim Track As String = TextBoxTrackNumber.Text.Trim
        If Track = "" Then Exit Sub
        DataGridView1.Rows.Clear()
        ' The track number is sought in both the day and evening registration tables; the first
        ' patient found is put into the ID box, which loads their details.
        LoadDataP("SELECT * FROM Patient WHERE PatientId in (select PatientID from Registration where TrackNumber=? union select PatientID from RegistrationEvening where TrackNumber=?)", Track, Track)
        If DataGridView1.Rows.Count > 0 Then TextBoxPatientId.Text = DataGridView1.Item("PatientID", 0).Value & ""
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick, DataGridView1.CellContentClick
        ' A header click has RowIndex -1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub
        TextBoxPatientId.Text = DataGridView1.Item("PatientID", e.RowIndex).Value & ""
    End Sub

    ''' <summary>
    ''' Double-clicking a patient takes it; opened by a registration form, the ID goes back to it.
    ''' </summary>
    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        TextBoxPatientId.Text = DataGridView1.CurrentRow.Cells("PatientID").Value & ""
        If Checker = 1 Then Close()
    End Sub

    Private Sub DataGridView1_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        ' Making the ID cell current also makes that row CurrentRow, so the shared double-click
        ' handler takes this row's patient.
        DataGridView1.CurrentCell = DataGridView1.Rows(e.RowIndex).Cells("PatientID")
        DataGridView1_DoubleClick(sender, e)
    End Sub

    ''' <summary>
    ''' The patient's registrations, newest first, day and evening alike.
    ''' </summary>
    Private Sub ButtonPatientTrackRecords_Click(sender As Object, e As EventArgs) Handles ButtonPatientTrackRecords.Click
        ' UNION ALL keeps every registration from both tables, and the ID is bound twice because
        ' each ? needs its own value.
        SqlText = "select TrackDate, TrackNumber from (select TrackDate, TrackNumber from Registration where PatientID=? union all select TrackDate, TrackNumber from RegistrationEvening where PatientID=?) t order by TrackDate desc"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@PatientID", TextBoxPatientId.Text.Trim)
        cmd.Parameters.AddWithValue("@PatientID2", TextBoxPatientId.Text.Trim)
        da.SelectCommand = cmd
        If ds.Tables("PatientTrackRecords") IsNot Nothing Then ds.Tables("PatientTrackRecords").Clear()
        da.Fill(ds, "PatientTrackRecords")
        DataGridView2.Rows.Clear()
        For Each Row As DataRow In ds.Tables("PatientTrackRecords").Rows
            DataGridView2.Rows.Add()
            DataGridView2.Item("TrackDate", DataGridView2.Rows.Count - 1).Value = Row("TrackDate")
            DataGridView2.Item("TrackNumber", DataGridView2.Rows.Count - 1).Value = Row("TrackNumber")
        Next
    End Sub

    ''' <summary>
    ''' The patient's ID card: the details ticked (photo, blood group, address, phone, sex, birth
    ''' date, card validity, company, care-of) are passed to the card layout.
    ''' </summary>
    Private Sub ButtonPatientIDCard_Click(sender As Object, e As EventArgs) Handles ButtonPatientIDCard.Click
        If TextBoxPatientId.Text.Trim = "" Then
            MessageBox.Show("Select a patient", mazedatech)
            Exit Sub
        End If
        SqlText = "select p.*, (select CAREOf_NAME from CareofSetup where CAREOF_CODE=p.PatientCareOf) as CareOfName, NULL as PatientIDBarCode from Patient p where PatientId=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@PatientId", TextBoxPatientId.Text.Trim)
        da.SelectCommand = cmd
        ' The table is removed rather than cleared because its barcode column is replaced below; a
        ' fresh Fill recreates the original columns.
        If ds.Tables("PatientIDCard") IsNot Nothing Then ds.Tables.Remove("PatientIDCard")
        da.Fill(ds, "PatientIDCard")
        If ds.Tables("PatientIDCard").Rows.Count < 1 Then Exit Sub
        ' The placeholder NULL column is swapped for a byte-array column so it can hold the
        ' barcode image just drawn into the picture box.
        ds.Tables("PatientIDCard").Columns.Remove("PatientIDBarCode")
        ds.Tables("PatientIDCard").Columns.Add("PatientIDBarCode", GetType(Byte()))
        DrawBarCode(TextBoxPatientId.Text.Trim, PictureBoxPatientIDBarcode, 1, 18)
        ds.Tables("PatientIDCard").Rows(0)("PatientIDBarCode") = ConvertImagetoBytes(PictureBoxPatientIDBarcode.Image)
        Dim Card As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Card.Load(ResourcePath & "\Reports\CrystalReportPMSPatientIDCard.rpt")
        Card.SetDataSource(ds.Tables("PatientIDCard"))
        For Each Item As CheckBox In New CheckBox() {CheckBoxImage, CheckBoxBloodGroup, CheckBoxAddress, CheckBoxPhone, CheckBoxSex, CheckBoxDOB, CheckBoxCardValidity, CheckBoxCompany, CheckBoxCareOf}
            ' Parameter names come from the checkbox names, so CheckBoxBloodGroup sets
            ' "ShowBloodGroup" to its ticked state.
            Card.SetParameterValue("Show" & Item.Name.Replace("CheckBox", ""), Item.Checked)
        Next
        Card.SetParameterValue("Company", companyTitle)
        Dim f As New Report
        f.CrystalReportViewer1.ReportSource = Card
        f.Text = "Patient ID Card"
        f.MdiParent = MdiParent
        f.Show()
    End Sub

    ''' <summary>
    ''' The birth certificate is the "Birth Certificate" form template with the patient's columns
    ''' put in place of its &lt;Column&gt; tokens.
    ''' </summary>
    Private Sub ButtonBirthCerticate_Click(sender As Object, e As EventArgs) Handles ButtonBirthCerticate.Click
        SqlText = "select * from Patient where PatientId=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@PatientId", TextBoxPatientId.Text.Trim)
        da.SelectCommand = cmd
        If ds.Tables("PatientBirthCertificate") IsNot Nothing Then ds.Tables.Remove("PatientBirthCertificate")
        da.Fill(ds, "PatientBirthCertificate")
        If ds.Tables("PatientBirthCertificate").Rows.Count < 1 Then Exit Sub
        Dim Certificate As New FormForms
        Certificate.MdiParent = MdiParent
        Certificate.ComboBoxFormType.Text = "Birth Certificate"
        Certificate.ComboBoxFormType.Enabled = False
        With Certificate.RichTextBoxForms
            For Each Column As DataColumn In ds.Tables("PatientBirthCertificate").Columns
                ' Every column of the row replaces its "<ColumnName>" token in the RTF text, so
                ' "<PatientName>" becomes the patient's name; tokens with no matching column stay
                ' as written.
                .Rtf = .Rtf.Replace("<" & Column.ColumnName & ">", ds.Tables("PatientBirthCertificate").Rows(0)(Column).ToString)
            Next
        End With
        Certificate.Show()
    End Sub

    ''' <summary>
    ''' Opens a registration (through the main menu when there is one) for this patient.
    ''' </summary>
    Private Sub OpenRegistration(ByVal MenuName As String)
        Dim PatientId As String = TextBoxPatientId.Text.Trim
        Dim Found() As ToolStripItem = New ToolStripItem() {}
        ' The menu item is searched through all submenus; clicking it opens its form, and the last
        ' MDI child is taken as that form. Without a parent menu or a match, an appointment page
        ' is opened directly.
        If MdiParent IsNot Nothing AndAlso MdiParent.MainMenuStrip IsNot Nothing Then Found = MdiParent.MainMenuStrip.Items.Find(MenuName, True)
        Dim Opened As Form
        If Found.Length > 0 Then
            Found(0).PerformClick()
            Opened = MdiParent.MdiChildren(MdiParent.MdiChildren.Length - 1)
        Else
            Opened = New PMS_AppointmentSinglePage
            Opened.MdiParent = MdiParent
            Opened.Show()
        End If
        ' The ID goes into the first control named TextBoxPatientId anywhere in the opened form; a
        ' form without one simply receives no ID.
        Dim Box() As Control = Opened.Controls.Find("TextBoxPatientId", True)
        If Box.Length > 0 Then Box(0).Text = PatientId
    End Sub

    Private Sub ButtonDiagnosticRegistration_Click(sender As Object, e As EventArgs) Handles ButtonDiagnosticRegistration.Click
        OpenRegistration("MenuItemHospitalRegistration")
    End Sub

    Private Sub ButtonOPDRegistration_Click(sender As Object, e As EventArgs) Handles ButtonOPDRegistration.Click
        OpenRegistration("MenuItemOPD")
    End Sub

    Private Sub ButtonOutdoorTicket_Click(sender As Object, e As EventArgs) Handles ButtonOutdoorTicket.Click
        OpenRegistration("MenuItemOutdoorTicket")
    End Sub

    Private Sub ButtonIPDAdmissionBilling_Click(sender As Object, e As EventArgs) Handles ButtonIPDAdmissionBilling.Click
        OpenRegistration("MainMenuAccommodationAndOther")
    End Sub

    ''' <summary>
    ''' The patient signs in to the apps afresh: the stored apps password is cleared.
    ''' </summary>
    Private Sub ButtonResetAppsAccess_Click(sender As Object, e As EventArgs) Handles ButtonResetAppsAccess.Click
        If TextBoxPatientId.Text.Trim = "" Then Exit Sub
        If MessageBox.Show("Do you want to reset apps access?", mazedatech, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' Only the stored apps password is set to NULL; the connection is closed after the Try
        ' whether or not the update succeeded.
        cmd = New OleDbCommand("UPDATE Patient SET AppsPassword=NULL WHERE PatientId=?", Conn)
        cmd.Parameters.AddWithValue("@PatientId", TextBoxPatientId.Text.Trim)
        Try
            Conn.Open()
            cmdresults = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, mazedatech)
        End Try
        Conn.Close()
    End Sub

    ''' <summary>
    ''' The tests this patient (TextBoxPID) has results of, to chart.
    ''' </summary>
    Private Sub TextBoxPID_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPID.TextChanged
        If Len(TextBoxPID.Text.Trim) < 8 Then Exit Sub
        ' Only day registrations (Registration) are searched here, not evening ones, unlike the
        ' track-record list.
        SqlText = "select distinct t.TEST_NAME from TestResult r inner join TestSetup t on t.TEST_CODE=r.TestCode where r.TrackNumber in (select TrackNumber from Registration where PatientID=?)"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@PatientID", TextBoxPID.Text.Trim)
        da.SelectCommand = cmd
        If ds.Tables("PatientTests") IsNot Nothing Then ds.Tables("PatientTests").Clear()
        da.Fill(ds, "PatientTests")
        PopulateCombo(ComboBoxTestName, ds, "PatientTests", "TEST_NAME")
    End Sub

    ''' <summary>
    ''' Charts the results of the chosen test for the patient, in the order they were tested.
    ''' </summary>
    Private Sub ButtonShowChart_Click(sender As Object, e As EventArgs) Handles ButtonShowChart.Click
        SqlText = "select r.TestDate, r.EstimatedValue from TestResult r inner join TestSetup t on t.TEST_CODE=r.TestCode where t.TEST_NAME=? and r.TrackNumber in (select TrackNumber from Registration where PatientID=?) order by r.TestDate"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@TestName", ComboBoxTestName.Text)
        cmd.Parameters.AddWithValue("@PatientID", TextBoxPID.Text.Trim)
        da.SelectCommand = cmd
        If ds.Tables("PatientTestChart") IsNot Nothing Then ds.Tables("PatientTestChart").Clear()
        da.Fill(ds, "PatientTestChart")
        Chart1.Series.Clear()
        Chart1.Series.Add(ComboBoxTestName.Text)
        Chart1.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Line
        For Each Row As DataRow In ds.Tables("PatientTestChart").Rows
            ' Non-numeric results are skipped; the X values are date strings, so points are placed
            ' one after another in test order, not spaced by elapsed time.
            If IsNumeric(Row("EstimatedValue")) Then Chart1.Series(0).Points.AddXY(Format(Row("TestDate"), "dd/MM/yy"), Val(Row("EstimatedValue")))
        Next
    End Sub
End Class
