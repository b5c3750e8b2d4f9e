' Runs the donor form's data work: it fills the lookup combos, checks input, searches donors,
' loads one donor into the controls, and saves the donor back. Every query goes through the shared
' SqlText, cmd, da, ds and Conn members. Each query replaces cmd and rebinds da.SelectCommand
' before its Fill, so the calls do not interfere with one another. Picking a donor in the search
' grid, or typing an id, sets TextBoxDonorId. Its TextChanged handler then loads the details, the
' collection history and the image, so that text box drives the whole load path.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class BloodDonor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the lookup combos from four queries. Each query unions a blank row so that the list
    ''' offers an empty choice. Each cached table in ds is cleared before Fill because Fill appends
    ''' rows to a table that already exists, so without the clear the items would pile up on every
    ''' call.
    ''' </summary>
    Sub PopulateLocalCombos()

        Me.WindowState = FormWindowState.Maximized

        SqlText = "select '' as CountryName union select CountryName from Countries "
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("Countries") IsNot Nothing Then ds.Tables("Countries").Clear()
        da.Fill(ds, "Countries")
        If ds.Tables("Countries").Rows.Count > 0 Then PopulateCombo(ComboBoxCountry, ds, "Countries", "CountryName")

        ComboBoxCountry.Text = ""
        ' ComboBoxSex must already hold at least one item, or setting index 0 throws.
        ComboBoxSex.SelectedIndex = 0

        SqlText = "select '' as District union select Distinct District from BangladeshLocationsThana"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("District") IsNot Nothing Then ds.Tables("District").Clear()
        da.Fill(ds, "District")
        PopulateCombo(ComboBoxDistrict, ds, "District", "District")

        SqlText = "select '' as CAREOF_NAME union select CAREOF_NAME from CareofSetup"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("DonorCareOf") IsNot Nothing Then ds.Tables("DonorCareOf").Clear()
        da.Fill(ds, "DonorCareOf")
        PopulateCombo(ComboBoxDonorCareOf, ds, "DonorCareOf", "CAREOF_NAME")

        SqlText = "select '' as HealthCardType union SELECT Distinct HealthCardType FROM PatientHealthCardFacility"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("DonorHealthCardType") IsNot Nothing Then ds.Tables("DonorHealthCardType").Clear()
        da.Fill(ds, "DonorHealthCardType")
        PopulateCombo(ComboBoxHealthCardType, ds, "DonorHealthCardType", "HealthCardType")

        TextBoxDonorName.Focus()
    End Sub

    ''' <summary>
    ''' Returns True at the first failed check, after showing a message and focusing the control at
    ''' fault, so the order of the checks sets which error the user sees first. It returns False
    ''' only when every check passes.
    ''' </summary>
    Private Function NotValidData() As Boolean
        NotValidData = False

        If Trim(TextBoxDonorName.Text) = "" Then
            MessageBox.Show("Provide Donor name", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxDonorName.Focus()
            Exit Function
        End If
        ' The three texts are compared as strings to exactly "0", so only that text counts as zero
        ' here.
        If ComboBoxDonorAgeYear.Text = "0" And ComboBoxDonorAgeMonth.Text = "0" And ComboBoxDonorAgeDay.Text = "0" Then
            MessageBox.Show("Provide Donor age grater than 0 ", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            ComboBoxDonorAgeYear.Focus()
            Exit Function
        End If
        If Trim(ComboBoxSex.Text) = "" Then
            MessageBox.Show("Please select Donor's sex", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            ComboBoxSex.Focus()
            Exit Function
        End If

        ' The health card limit is checked only when a card number was typed.
        If Trim(TextBoxHealthCard.Text) <> "" Then
            'Checking For Maximum Healtg Card
            If Val(ComboBoxHealthCardAllowed.Text) <= GetSingleData("BloodDonor", "HealthCardQty", "select count(DonorAddressLine2) as HealthCardQty  from Donor where DonorAddressLine2='" + Replace(TextBoxHealthCard.Text, "'", "''") + "'") Then

                MessageBox.Show("This Health Card Covered The Limit.", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                NotValidData = True
                TextBoxHealthCard.Focus()
                Exit Function
            End If
        End If

    End Function


    Sub LoadDataP(ByVal SqlText As String, ByVal ParamArray Values() As Object)
        Dim DonorDataset As New DataSet
        cmd = New OleDbCommand(SqlText, Conn)
        For Each Value As Object In Values : cmd.Parameters.AddWithValue("@Value", Value) : Next
        da.SelectCommand = cmd
        da.Fill(DonorDataset, "Donor")
        ' When nothing matches, it leaves before the grid is cleared, so the previous results stay
        ' visible.
        If DonorDataset.Tables("Donor").Rows.Count < 1 Then Exit Sub
        DataGridView1.Rows.Clear()
        With DonorDataset.Tables("Donor")
            Dim Rws As Integer
            Rws = 0


            ' Rws always moves in step with r, so grid row r receives data row r.
            For r As Integer = 0 To .Rows.Count - 1

                DataGridView1.Rows.Add()

                DataGridView1("DonorID", Rws).Value = .Rows(r)("DonorID")
                DataGridView1("DonorName", Rws).Value = .Rows(r)("DonorName")
                DataGridView1("DonorAddressLine2", Rws).Value = .Rows(r)("DonorAddressLine2")
                DataGridView1("DonorPhone2", Rws).Value = .Rows(r)("DonorPhone2")

                Rws = Rws + 1
            Next r

        End With
    End Sub

    ''' <summary>
    ''' Loads one donor into the edit controls and then that donor's collection history into
    ''' DataGridView2. The id is embedded in the SQL, with single quotes doubled so that a quote in
    ''' the id stays inside the literal. If no donor row is found, it leaves before touching either
    ''' the controls or DataGridView2.
    ''' </summary>
    Private Sub LoadDataFromGrid(ByVal DonorID As String)
        SqlText = "select [DonorId],[DonorName],DonorBloodGroup,DonorCareOf,[DonorAddressLine1],[DonorAddressLine2],[DonorCity],[DonorZipCode],[DonorPoliceStation],[DonorCountry],[DonorPhone1],[DonorPhone2],[DonorStatus], [DonorSex],[HealthCardIssueDate],[HealthCardExpireDate],DonorReligion,DonorOtherAddress,DonorEducation,DonorOccupation, DonorFather, MaritalStatus, DonorSpouse,dbo.getYearMonthDayV3(DonorBirthDate, CURRENT_TIMESTAMP) as DonorAge,HealthCardType from BloodDonor WHERE DonorID = '" & Replace(DonorID, "'", "''") & "'"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("DonorDetails") IsNot Nothing Then ds.Tables("DonorDetails").Clear()
        da.Fill(ds, "DonorDetails")
        If ds.Tables("DonorDetails").Rows.Count < 1 Then Exit Sub

        DataGridView2.Rows.Clear()

        With ds.Tables("DonorDetails")

            TextBoxDonorName.Text = .Rows(0)("DonorName")
            TextBoxDonorAddressLine1.Text = .Rows(0)("DonorAddressLine1")
            TextBoxHealthCard.Text = .Rows(0)("DonorAddressLine2")
            ComboBoxDistrict.Text = .Rows(0)("DonorCity")
            ComboBoxPoliceStation.Text = .Rows(0)("DonorPoliceStation")
            TextBoxDonorZipCode.Text = .Rows(0)("DonorZipCode")
            ComboBoxCountry.Text = .Rows(0)("DonorCountry")
            ' DonorAge is read as a fixed-width string: characters 1-3 are years, 4-5 months and
            ' 6-7 days. For "0250304", the years part "025" starts with "0", so the last two
            ' characters give "25", the month is "03" and the day is "04". Only one leading zero
            ' is dropped.
            ComboBoxDonorAgeYear.Text = IIf(Strings.Left(Mid(.Rows(0)("DonorAge"), 1, 3), 1) = "0", Strings.Right(Mid(.Rows(0)("DonorAge"), 1, 3), 2), Mid(.Rows(0)("DonorAge"), 1, 3))
            ComboBoxDonorAgeMonth.Text = Mid(.Rows(0)("DonorAge"), 4, 2)
            ComboBoxDonorAgeDay.Text = Mid(.Rows(0)("DonorAge"), 6, 2)
            TextBoxDonorPhone1.Text = .Rows(0)("DonorPhone1")
            TextBoxDonorPhone2.Text = .Rows(0)("DonorPhone2")
            CheckBoxActive.Checked = .Rows(0)("DonorStatus")

            DateTimePickerHealtechCardIssueDate.Value = .Rows(0)("HealthCardIssueDate")
            DateTimePickerHealthCardExpireDate.Value = .Rows(0)("HealthCardExpireDate")

            ComboBoxDonorReligion.Text = .Rows(0)("DonorReligion")
            TextBoxDonorOtherAddress.Text = .Rows(0)("DonorOtherAddress")
            ComboBoxDonorEducation.Text = .Rows(0)("DonorEducation")
            ComboBoxDonorOccupation.Text = .Rows(0)("DonorOccupation")
            ComboBoxSex.Text = .Rows(0)("DonorSex")

            TextBoxFather.Text = .Rows(0)("DonorFather")
            TextBoxSpouse.Text = .Rows(0)("DonorSpouse")
            ComboBoxDonorBloodGroup.Text = .Rows(0)("DonorBloodGroup")
            ComboBoxDonorCareOf.Text = .Rows(0)("DonorCareOf")
            ComboBoxHealthCardType.Text = .Rows(0)("HealthCardType")
            ' MaritalStatus is the only column here guarded against DBNull. The other columns are
            ' assigned to the controls directly.
            ComboBoxMaritalStatus.Text = IIf(IsDBNull(.Rows(0)("MaritalStatus")), "", .Rows(0)("MaritalStatus"))

        End With

        ' The "DonorDetails" table is reused for the history. The donor's fields have already been
        ' copied into the controls, so clearing its rows loses nothing that is still needed.
        SqlText = "select CollectionDate, DonateTo from BloodCollection WHERE DonorID = '" & Replace(DonorID, "'", "''") & "'"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("DonorDetails") IsNot Nothing Then ds.Tables("DonorDetails").Clear()
        da.Fill(ds, "DonorDetails")

        With ds.Tables("DonorDetails")
            For r As Integer = 0 To .Rows.Count - 1
                DataGridView2.Rows.Add()
                DataGridView2("CollectionDate", r).Value = .Rows(r)("CollectionDate")
                DataGridView2("DonateTo", r).Value = .Rows(r)("DonateTo")
            Next
        End With
    End Sub
    ''' <summary>
    ''' Takes the row from DataGridView1.CurrentCell rather than from the event arguments. Setting
    ''' TextBoxDonorId fires its TextChanged handler, which loads the donor. If the id text is
    ''' unchanged, no event fires and nothing reloads.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseDoubleClick1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick

        Dim currentCell As DataGridViewCell = DataGridView1.CurrentCell

        If IsDBNull(DataGridView1("DonorID", currentCell.RowIndex).Value) Then Exit Sub

        TextBoxDonorId.Text = DataGridView1("DonorID", currentCell.RowIndex).Value


        ' When Checker is 1, the form closes right after the chosen id is placed in
        ' TextBoxDonorId.
        If Checker = 1 Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Draws the current donor id as a barcode into PictureBoxDonorIDBarcode.
    ''' </summary>
    Private Sub ButtonBarCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DrawBarCode(TextBoxDonorId.Text, PictureBoxDonorIDBarcode, 1, 18)
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        ' A column index of -1 is the row header, which has no column values to search.
        If e.ColumnIndex = -1 Then Exit Sub

        ' Opens the search-value dialog, filled with the values of the clicked column and labelled
        ' with that column's header text.
        Dim SearchValuefrm As New FormSearchValue
        SearchValuefrm.getGridColumnValues(DataGridView1, DataGridView1.CurrentCell.ColumnIndex)
        SearchValuefrm.LabelSearchField.Text = DataGridView1.Columns(DataGridView1.CurrentCell.ColumnIndex).HeaderText
        SearchValuefrm.ShowDialog()

    End Sub
    Private Sub ClearAllFields()
        ' Clearing the id fires TextChanged, which runs the donor lookup and the image load with
        ' an empty id.
        TextBoxDonorId.Text = ""
        TextBoxDonorName.Text = ""
        TextBoxDonorAddressLine1.Text = ""
        TextBoxHealthCard.Text = ""
        TextBoxDonorZipCode.Text = ""
        TextBoxDonorPhone1.Text = ""
        TextBoxDonorPhone2.Text = ""
        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()
        ComboBoxDonorReligion.Text = ""
        TextBoxDonorOtherAddress.Text = ""
        ComboBoxDonorEducation.Text = ""
        ComboBoxDonorOccupation.Text = ""
        ComboBoxDistrict.Text = ""
        ComboBoxPoliceStation.Text = ""
        ComboBoxSex.Text = ""
        ComboBoxHealthCardType.Text = ""
        ComboBoxMaritalStatus.Text = ""
    End Sub
    ''' <summary>
    ''' Unlike ClearAllFields, this keeps both grids and sets default entry values: age 30 years, 00
    ''' months, 00 days, and sex Male.
    ''' </summary>
    Private Sub ClearFields()

        TextBoxDonorId.Text = ""
        TextBoxDonorName.Text = ""
        TextBoxDonorAddressLine1.Text = ""
        TextBoxHealthCard.Text = ""
        TextBoxDonorZipCode.Text = ""
        TextBoxDonorPhone1.Text = ""
        TextBoxDonorPhone2.Text = ""
        ComboBoxDonorAgeYear.Text = "30"
        ComboBoxDonorAgeMonth.Text = "00"
        ComboBoxDonorAgeDay.Text = "00"
        ComboBoxSex.Text = "Male"
        ComboBoxHealthCardType.Text = ""
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If NotValidData() Then Exit Sub
        If MessageBox.Show("Do you want to save?", mazedatech, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then Exit Sub
        ' A new donor takes the next number as code; a shown donor is saved over its old row.
        If Trim(TextBoxDonorId.Text) = "" Then TextBoxDonorId.Text = GetSingleData("BloodDonor", "DonorId", "select coalesce(max(cast(DonorId as int)),0)+1 as DonorId from BloodDonor")
        ' The connection is opened only here, after GetSingleData has run, because ExecuteNonQuery
        ' needs an open connection.
        Conn.Open()
        ' Delete-then-insert replaces every column of an existing row. For a new id, the delete
        ' simply removes nothing.
        cmd = New OleDbCommand("delete from BloodDonor where DonorId=?", Conn)
        cmd.Parameters.AddWithValue("@DonorId", TextBoxDonorId.Text)
        cmd.ExecuteNonQuery()
        cmd = New OleDbCommand("insert into BloodDonor (DonorId,DonorName,DonorBloodGroup,DonorCareOf,DonorAddressLine1,DonorAddressLine2,DonorCity,DonorZipCode,DonorPoliceStation,DonorCountry,DonorPhone1,DonorPhone2,DonorStatus,DonorSex,HealthCardIssueDate,HealthCardExpireDate,DonorReligion,DonorOtherAddress,DonorEducation,DonorOccupation,DonorFather,MaritalStatus,DonorSpouse,HealthCardType,DonorBirthDate) values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", Conn)
        ' The values must stay in the same order as the 25 columns in the insert list, since OleDb
        ' binds them by position. The birth date is rebuilt from the age fields by subtracting in
        ' turn from today's date. For example, 30 years, 2 months and 5 days means today minus 30
        ' years, then minus 2 months, then minus 5 days.
        For Each Value As Object In New Object() {TextBoxDonorId.Text, TextBoxDonorName.Text, ComboBoxDonorBloodGroup.Text, ComboBoxDonorCareOf.Text, TextBoxDonorAddressLine1.Text, TextBoxHealthCard.Text, ComboBoxDistrict.Text, TextBoxDonorZipCode.Text, ComboBoxPoliceStation.Text, ComboBoxCountry.Text, TextBoxDonorPhone1.Text, TextBoxDonorPhone2.Text, CheckBoxActive.Checked, ComboBoxSex.Text, DateTimePickerHealtechCardIssueDate.Value, DateTimePickerHealthCardExpireDate.Value, ComboBoxDonorReligion.Text, TextBoxDonorOtherAddress.Text, ComboBoxDonorEducation.Text, ComboBoxDonorOccupation.Text, TextBoxFather.Text, ComboBoxMaritalStatus.Text, TextBoxSpouse.Text, ComboBoxHealthCardType.Text, Now.Date.AddYears(-Val(ComboBoxDonorAgeYear.Text)).AddMonths(-Val(ComboBoxDonorAgeMonth.Text)).AddDays(-Val(ComboBoxDonorAgeDay.Text))}
            cmd.Parameters.AddWithValue("@Value", Value)
        Next
        cmd.ExecuteNonQuery()
        ' The image is written by a separate update after the insert, keyed on the same id.
        bytImage = ConvertImagetoBytes(PictureBoxDonor.Image)
        cmd = New OleDbCommand("update BloodDonor set DonorImage=? where DonorId=?", Conn)
        cmd.Parameters.AddWithValue("@DonorImage", bytImage)
        cmd.Parameters.AddWithValue("@DonorId", TextBoxDonorId.Text)
        cmd.ExecuteNonQuery()
        Conn.Close()
        MessageBox.Show("Saved", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
    End Sub

    Private Sub ButtonSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSearch.Click
        ' Donor id and health card number match by prefix, while name and phone match anywhere in
        ' the text. For example, id "12" becomes "12%" and matches 12, 120 and 1234. coalesce
        ' turns a null phone or card into "", so empty search boxes ("%") still match those rows.
        LoadDataP("select DonorID, DonorName, DonorAddressLine2, DonorPhone2 from BloodDonor where DonorID like ? and DonorName like ? and coalesce(DonorPhone2,'') like ? and coalesce(DonorAddressLine2,'') like ?", TextBoxSearchByDonorID.Text & "%", "%" & TextBoxSearchByDonorName.Text & "%", "%" & TextBoxSearchByDonorPhone.Text & "%", TextBoxSearchByHealthCardNo.Text & "%")
    End Sub

    ''' <summary>
    ''' This runs on every change to the id text, so typing an id character by character reloads the
    ''' details and image once per keystroke.
    ''' </summary>
    Private Sub TextBoxDonorId_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxDonorId.TextChanged
        LoadDataFromGrid(TextBoxDonorId.Text)
        LoadDonorImage(TextBoxDonorId.Text)
    End Sub
End Class
