' Maintains the Medicine table and the list of treatment items from one form. Typing or picking a
' medicine name looks up that exact name, copies its fields into the edit boxes through LoadDataP
' and LoadDataFromGrid, and ticks the treatments stored for it; btnSave then inserts the row, or
' overwrites it by name. Treatments are kept in DoctorPrescriptionItems and stored per medicine as
' one "#"-separated string, which is why the treatment text box strips "#". Every query here
' shares the module-level SqlText, cmd, da, ds and Conn, and each DataSet table is cleared before
' it is refilled. A caller that hands over a combo through passCombobox with 1 gets that combo
' reloaded when the form closes.
Imports System.Data.OleDb
Imports System.Globalization
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Public Class PMS_Medicine
    ''' <summary>
    ''' Set through passCombobox; only the value 1 makes the close handler reload cbo.
    ''' </summary>
    Dim Checker As Integer = 0
    ''' <summary>
    ''' Combo owned by the calling form and refilled on close when Checker is 1; it stays Nothing
    ''' unless passCombobox was called.
    ''' </summary>
    Dim cbo As ComboBox
    Dim col As Integer = 0

    ''' <summary>
    ''' Rebuilds the caller's medicine list from active rows only, each shown as "name (generic)",
    ''' with a null generic giving "name ()". The UNION with a blank MedicineName adds an empty
    ''' choice to the list, and UNION also drops duplicate strings.
    ''' </summary>
    Private Sub Brand_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        If Checker = 1 Then
            ''refresh the medicine list of the calling combo
            SqlText = "Select '' as MedicineName Union select MedicineName + ' (' + coalesce(GenericName,'') + ')' as MedicineName from Medicine Where Active='True'"

            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            Dim dta As DataTable
            ' Fill adds rows to an existing table of that name, so the table is emptied first;
            ' without this, each close would append the whole list again.
            If ds.Tables("Prescribe_Medicine") IsNot Nothing Then
                ds.Tables("Prescribe_Medicine").Clear()
            End If
            da.Fill(ds, "Prescribe_Medicine")

            dta = ds.Tables("Prescribe_Medicine")

            Try
                ' Items of a bound combo cannot be edited, so the binding is dropped before the
                ' items are cleared.
                cbo.DataSource = Nothing
                cbo.Items.Clear()
                If dta.Rows.Count > 0 Then
                    PopulateComboV2(cbo, dta, "MedicineName", "MedicineName")
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End If
    End Sub

    Private Sub PMS_Medicine_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Treatment rows must exist before any medicine is loaded, because the name handler ticks
        ' rows of DataGridViewTreatments.
        LoadTreatments()

        Me.WindowState = FormWindowState.Maximized
        TextBoxMedicineName.Focus()

    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        ''
        Dim SqlQuery As String
        Dim numRows As Integer

        ' This local cmd shadows the shared one; it is built with whatever SqlText holds, and its
        ' CommandText is replaced by SqlQuery before it runs.
        Dim cmd As New OleDbCommand(SqlText, Conn)
        Dim treatments As String = ""
        ' Every "(" is removed from the name, as it is stored. The list rebuilt on close shows
        ' each entry as "name (generic)".
        Dim medicineName As String = TextBoxMedicineName.Text.Replace("(", "")


        If NotValidData() Then Exit Sub
        ' Each selected treatment is appended with a leading "# ": ticking Cough and Fever gives
        ' "# Cough# Fever", which Mid(...,2).Trim later turns into "Cough# Fever".
        For i As Integer = 0 To DataGridViewTreatments.Rows.Count - 1

            If CBool(DataGridViewTreatments("IsSelected", i).Value) Then
                treatments = treatments & "# " & DataGridViewTreatments("Treatment", i).Value
            End If
        Next
        ' The existence check uses the name with "(" removed, so typing "Abc (x" is matched
        ' against a stored "Abc x".
        If NoRecordExists("Medicine", "MedicineName", medicineName, "", "") Then

            '' Record does not exist, insert the record
            If MessageBox.Show("do you want enter new medicine?", mazedatech, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
                Exit Sub
            End If
            SqlQuery = "INSERT INTO Medicine ([MedicineName],[MedicineType],[Dose],[Route],[Guidance],[Duration],[Company],[Active],[GenericName],[Treatments]) VALUES (?,?,?,?,?,?,?,?,?,?)"
            ' OleDb binds ? placeholders by position, not by name, so the AddWithValue order must
            ' follow the column list exactly; the @ names are only labels.
            cmd.Parameters.AddWithValue("@MedicineName", medicineName)
            cmd.Parameters.AddWithValue("@MedicineType", TextBoxType.Text)
            cmd.Parameters.AddWithValue("@Dose", TextBoxDose.Text)
            cmd.Parameters.AddWithValue("@Route", TextBoxRoute.Text)
            cmd.Parameters.AddWithValue("@Guidance", TextBoxGuidance.Text)
            cmd.Parameters.AddWithValue("@Duration", TextBoxDuration.Text)
            cmd.Parameters.AddWithValue("@Company", TextBoxCompany.Text)
            ' Active is stored as the text "True" or "False", and the list query run on close
            ' filters on that text.
            cmd.Parameters.AddWithValue("@Active", CStr(CheckBoxActive.Checked))
            cmd.Parameters.AddWithValue("@GenericName", TextBoxGenericName.Text)
            cmd.Parameters.AddWithValue("@Treatments", Mid(treatments, 2).Trim)
        Else
            ''Existing record found, update the record
            If MessageBox.Show("Name exists, do you want to overwrite?", mazedatech, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
                Exit Sub
            End If
            ' MedicineName is the key, so it is bound last to match the WHERE placeholder; an
            ' overwrite never changes the name itself.
            SqlQuery = "UPDATE Medicine SET MedicineType = ?, Route = ?, Active = ?, Guidance = ?, Duration = ?, Company = ?, Dose = ?, GenericName = ?, Treatments = ? Where MedicineName = ?"
            cmd.Parameters.AddWithValue("@MedicineType", TextBoxType.Text)
            cmd.Parameters.AddWithValue("@Route", TextBoxRoute.Text)
            cmd.Parameters.AddWithValue("@Active", CStr(CheckBoxActive.Checked))
            cmd.Parameters.AddWithValue("@Guidance", TextBoxGuidance.Text)
            cmd.Parameters.AddWithValue("@Duration", TextBoxDuration.Text)
            cmd.Parameters.AddWithValue("@Company", TextBoxCompany.Text)
            cmd.Parameters.AddWithValue("@Dose", TextBoxDose.Text)
            cmd.Parameters.AddWithValue("@GenericName", TextBoxGenericName.Text)
            cmd.Parameters.AddWithValue("@Treatments", Mid(treatments, 2).Trim)
            cmd.Parameters.AddWithValue("@MedicineName", medicineName)
        End If
        cmd.CommandType = CommandType.Text
        cmd.CommandText = SqlQuery

        ' The connection is opened only around the write and is closed on both the error path and
        ' the success path.
        Conn.Open()
        Try
            numRows = cmd.ExecuteNonQuery
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show("Record saved properly.", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        ' After saving, the row is read back by its stored name and shown, which also refreshes
        ' the edit boxes from the database.
        SqlText = "SELECT [MedicineName],[MedicineType],[Dose],[Route],[Guidance],[Duration],[Company],[Active],[GenericName] FROM [Medicine] WHERE MedicineName = '" & Trim(medicineName).Replace("'", "''") & "'"
        LoadDataP(SqlText)


    End Sub
    ''' <summary>
    ''' Returns True when the name is empty or only spaces, after showing a message and focusing the
    ''' name box; the caller stops on True.
    ''' </summary>
    Private Function NotValidData() As Boolean
        If Trim(TextBoxMedicineName.Text) = "" Then
            MessageBox.Show("Provide Medicine Name", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxMedicineName.Focus()
            Exit Function
        End If
        NotValidData = False
    End Function
    ''' <summary>
    ''' Runs the given SELECT, copies each result row into DataGridView1 by column name, then fills
    ''' the edit boxes from the grid's current row. The exact-name lookup and the search button both
    ''' come through here, so a search also overwrites the edit boxes.
    ''' </summary>
    Private Sub LoadDataP(ByVal SqlText As String)
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd

        Dim dta As DataTable
        If ds.Tables("ConsultantMadicine") IsNot Nothing Then
            ds.Tables("ConsultantMadicine").Clear()
        End If
        da.Fill(ds, "ConsultantMadicine")

        ' Grid rows are added by hand rather than by binding, so the old rows are cleared first; i
        ' and x advance together, giving one grid row per result row.
        DataGridView1.Rows.Clear()

        dta = ds.Tables("ConsultantMadicine")
        Dim i As Integer = 0
        For x As Integer = 0 To dta.Rows.Count - 1
            DataGridView1.Rows.Add()
            DataGridView1.Item("MedicineName", i).Value = dta.Rows(x).Item("MedicineName")
            DataGridView1.Item("MedicineType", i).Value = dta.Rows(x).Item("MedicineType")
            DataGridView1.Item("Dose", i).Value = dta.Rows(x).Item("Dose")
            DataGridView1.Item("Route", i).Value = dta.Rows(x).Item("Route")
            DataGridView1.Item("Guidance", i).Value = dta.Rows(x).Item("Guidance")
            DataGridView1.Item("Duration", i).Value = dta.Rows(x).Item("Duration")
            DataGridView1.Item("Company", i).Value = dta.Rows(x).Item("Company")
            DataGridView1.Item("Active", i).Value = dta.Rows(x).Item("Active")
            DataGridView1.Item("GenericName", i).Value = dta.Rows(x).Item("GenericName")

            i = i + 1
        Next
        dta = Nothing
        ' With no match, the edit boxes keep their previous values, so fields typed for a new
        ' medicine are not wiped.
        If ds.Tables("ConsultantMadicine").Rows.Count > 0 Then
            LoadDataFromGrid()
        End If
    End Sub
    ''' <summary>
    ''' Copies the current row's fields, except the name, into the edit boxes. Leaving
    ''' TextBoxMedicineName untouched keeps this from firing the name handler again.
    ''' </summary>
    Private Sub LoadDataFromGrid()
        Dim r As Integer = DataGridView1.CurrentRow.Index
        With DataGridView1
            TextBoxType.Text = .Item("MedicineType", r).Value
            ' The Active cell value is converted implicitly to Boolean when it is assigned to
            ' Checked.
            CheckBoxActive.Checked = .Item("Active", r).Value
            TextBoxDose.Text = .Item("Dose", r).Value
            TextBoxRoute.Text = .Item("Route", r).Value
            TextBoxGuidance.Text = .Item("Guidance", r).Value
            TextBoxDuration.Text = .Item("Duration", r).Value
            TextBoxCompany.Text = .Item("Company", r).Value
            TextBoxGenericName.Text = .Item("GenericName", r).Value
        End With
    End Sub

    ''' <summary>
    ''' Fires on every keystroke. An empty box lists every medicine; any other text loads only the
    ''' row whose name matches exactly, with quotes doubled.
    ''' </summary>
    Private Sub txtCompanyTitle_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxMedicineName.TextChanged
        If TextBoxMedicineName.Text = "" Then
            SqlText = "Select [MedicineName],[MedicineType],[Dose],[Route],[Guidance],[Duration],[Company],[Active],coalesce(GenericName,'') as GenericName FROM [Medicine]"
        Else
            SqlText = "Select [MedicineName],[MedicineType],[Dose],[Route],[Guidance],[Duration],[Company],[Active],coalesce(GenericName,'') as GenericName FROM [Medicine] WHERE MedicineName = '" & Trim(TextBoxMedicineName.Text).Replace("'", "''") & "'"
        End If
        LoadDataP(SqlText)
        If Trim(TextBoxMedicineName.Text) <> "" Then 'when a name is given.
            'select treatments.
            Dim vSelectedMedicineTreatments As String = GetSingleData("Medicine", "Treatments", "Select coalesce(Treatments,'') as Treatments FROM [Medicine] WHERE MedicineName = '" & Trim(TextBoxMedicineName.Text).Replace("'", "''") & "'")
            Dim itemsArr As String() = vSelectedMedicineTreatments.Trim().Split("#"c)
            'find and check the medicine treatments from this.
            For i As Integer = 0 To DataGridViewTreatments.Rows.Count - 1
                ' Every row is unticked first, so ticks from the medicine shown before do not
                ' carry over.
                DataGridViewTreatments("IsSelected", i).Value = 0
                For j = 0 To UBound(itemsArr)
                    If itemsArr(j).ToString.Trim.ToUpper = DataGridViewTreatments("Treatment", i).Value.ToString.Trim.ToUpper Then
                        DataGridViewTreatments("IsSelected", i).Value = 1
                        Exit For
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Clearing the name fires its TextChanged handler, which then lists all medicines.
    ''' </summary>
    Private Sub DataGridView1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles DataGridView1.DoubleClick
        TextBoxMedicineName.Text = ""
    End Sub

    ''' <summary>
    ''' The first column's value of the clicked row is copied into the name box, which fires the
    ''' name handler to load that name and tick its treatments; a DBNull value there ends the
    ''' handler.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        Dim CurrentCell As DataGridViewCell = DataGridView1.CurrentCell

        If IsDBNull(DataGridView1(0, CurrentCell.RowIndex).Value) Then Exit Sub ''If no selection do nothing
        TextBoxMedicineName.Text = DataGridView1(0, CurrentCell.RowIndex).Value

    End Sub

    ''' <summary>
    ''' The save button text turns red while the button has focus or the pointer is over it;
    ''' LostFocus and MouseLeave set it back to black.
    ''' </summary>
    Private Sub btnSave_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.GotFocus
        btnSave.ForeColor = Color.Red
    End Sub

    Private Sub btnSave_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.LostFocus
        btnSave.ForeColor = Color.Black
    End Sub

    Private Sub btnSave_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.MouseHover
        btnSave.ForeColor = Color.Red
    End Sub

    Private Sub btnSave_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.MouseLeave
        btnSave.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Called by another form before it shows this one; a pchecker of 1 asks for cbo to be refilled
    ''' on close, and cbo keeps the caller's combo object.
    ''' </summary>
    Public Sub passCombobox(ByRef pcbo As ComboBox, ByVal pchecker As Integer)
        cbo = pcbo
        Checker = pchecker
    End Sub

    Private Sub ButtonSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonSearch.Click
        ' Only the first non-empty search box is used, in the order name, generic name, company.
        ' Each is a contains-match through LIKE with % on both sides, and with all three boxes
        ' empty every medicine is listed.
        If TextBoxSearchByMedicineName.Text <> "" Then
            SqlText = "SELECT [MedicineName],[MedicineType],[Dose],[Route],[Guidance],[Duration],[Company],[Active],coalesce([GenericName],'') as [GenericName], coalesce(Treatments,'') as Treatments FROM [Medicine] Where MedicineName like '%" & TextBoxSearchByMedicineName.Text.Replace("'", "''") & "%'"
        ElseIf TextBoxSearchByGenericName.Text <> "" Then
            SqlText = "SELECT [MedicineName],[MedicineType],[Dose],[Route],[Guidance],[Duration],[Company],[Active],coalesce([GenericName],'') as [GenericName], coalesce(Treatments,'') as Treatments FROM [Medicine] Where GenericName like '%" & TextBoxSearchByGenericName.Text.Replace("'", "''") & "%'"
        ElseIf TextBoxSearchByCompany.Text <> "" Then
            SqlText = "SELECT [MedicineName],[MedicineType],[Dose],[Route],[Guidance],[Duration],[Company],[Active],coalesce([GenericName],'') as [GenericName], coalesce(Treatments,'') as Treatments FROM [Medicine] Where Company like '%" & TextBoxSearchByCompany.Text.Replace("'", "''") & "%'"
        Else
            SqlText = "SELECT [MedicineName],[MedicineType],[Dose],[Route],[Guidance],[Duration],[Company],[Active],coalesce([GenericName],'') as [GenericName], coalesce(Treatments,'') as Treatments FROM [Medicine]"
        End If
        LoadDataP(SqlText)
    End Sub

    ''' <summary>
    ''' Writes the edit-box values to every medicine whose GenericName equals the generic name box,
    ''' leaving names and treatments unchanged. The UPDATE runs through da.Fill, which executes the
    ''' command; no result rows come back.
    ''' </summary>
    Private Sub ButtonUpdateByGenericName_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonUpdateByGenericName.Click
        Try
            SqlText = "UPDATE Medicine SET MedicineType = ?, Route = ?, Active = ?, Guidance = ?, Duration = ?, Company = ?, Dose = ? Where GenericName = ?"

            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@MedicineType", TextBoxType.Text)
            cmd.Parameters.AddWithValue("@Route", TextBoxRoute.Text)
            cmd.Parameters.AddWithValue("@Active", CStr(CheckBoxActive.Checked))
            cmd.Parameters.AddWithValue("@Guidance", TextBoxGuidance.Text)
            cmd.Parameters.AddWithValue("@Duration", TextBoxDuration.Text)
            cmd.Parameters.AddWithValue("@Company", TextBoxCompany.Text)
            cmd.Parameters.AddWithValue("@Dose", TextBoxDose.Text)
            ' Bound last to match the WHERE placeholder.
            cmd.Parameters.AddWithValue("@GenericName", TextBoxGenericName.Text)
            da.SelectCommand = cmd

            If ds.Tables("UpdateByGenericName") IsNot Nothing Then
                ds.Tables("UpdateByGenericName").Clear()
            End If
            da.Fill(ds, "UpdateByGenericName")


        Catch ex As Exception
            MessageBox.Show(ex.Message, mazedatech)
        End Try
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        Try
            ' Only clicks in the Active column write anything.
            If e.ColumnIndex = DataGridView1.Columns("Active").Index Then
                SqlText = "UPDATE Medicine SET Active = ? Where MedicineName = ?"

                cmd = New OleDbCommand(SqlText, Conn)
                ' The value written is the opposite of the cell: a True cell stores "0" and
                ' anything else stores "1".
                cmd.Parameters.AddWithValue("@Active", CStr(IIf(DataGridView1("Active", e.RowIndex).Value, 0, 1)))
                cmd.Parameters.AddWithValue("@MedicineName", DataGridView1("MedicineName", e.RowIndex).Value)
                da.SelectCommand = cmd
                If ds.Tables("UpdateByActive") IsNot Nothing Then
                    ds.Tables("UpdateByActive").Clear()
                End If
                da.Fill(ds, "UpdateByActive")

                ' The grid cell is flipped only after the write succeeds; an error skips this step
                ' and leaves the cell as it was.
                DataGridView1("Active", e.RowIndex).Value = Not DataGridView1("Active", e.RowIndex).Value
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, mazedatech)
        End Try
    End Sub

    Private Sub ButtonDiagnosis_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonDiagnosis.Click
        Try
            ' A treatment with the same text already present ends the handler without a message.
            If GetSingleData("DoctorPrescriptionItems", "PrescriptionItemType", "Select PrescriptionItemType from DoctorPrescriptionItems Where PrescriptionItemType='Treatment' and PrescriptionItem=N'" & TextBoxTreatment.Text.Replace("'", "''") & "'") <> "" Then
                Exit Sub
            End If
            If MessageBox.Show("Do you want to Save?", mazedatech, MessageBoxButtons.YesNo,
MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If

            SqlText = "INSERT INTO DoctorPrescriptionItems ([PrescriptionItemType],[ItemCode],[PrescriptionItem]) VALUES ('Treatment','',?)"

            cmd = New OleDbCommand(SqlText, Conn)
            ' Stored in title case for the current culture, so "dry cough" becomes "Dry Cough".
            cmd.Parameters.AddWithValue("@PrescriptionItem", CultureInfo.CurrentCulture.TextInfo.ToTitleCase(TextBoxTreatment.Text))
            da.SelectCommand = cmd

            If ds.Tables("SaveRecord") IsNot Nothing Then
                ds.Tables("SaveRecord").Clear()
            End If
            da.Fill(ds, "SaveRecord")
            ' Reloading rebuilds the treatment grid with every row unticked, so any ticks not yet
            ' saved are lost.
            LoadTreatments()
        Catch ex As Exception
            MessageBox.Show(ex.Message, mazedatech)
        End Try

    End Sub

    Private Sub ButtonRemoveDiagnosis_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonRemoveDiagnosis.Click
        Try
            ' The typed text must match an existing treatment before anything is deleted; the
            ' DELETE then removes every Treatment row with that exact text.
            If GetSingleData("DoctorPrescriptionItems", "PrescriptionItem", "SELECT [PrescriptionItem] FROM [DoctorPrescriptionItems] Where [PrescriptionItemType]='Treatment' and PrescriptionItem=N'" & TextBoxTreatment.Text.Replace("'", "''") & "'") = "" Then
                MessageBox.Show("Not Exists.", mazedatech)
                Exit Sub
            End If
            If MessageBox.Show("Do you want to Delete?", mazedatech, MessageBoxButtons.YesNo,
MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If

            SqlText = "DELETE FROM DoctorPrescriptionItems Where [PrescriptionItemType]='Treatment' and [PrescriptionItem]=?"
            cmd = New OleDbCommand(SqlText, Conn)
            ' Used exactly as typed, without the title-casing applied on insert.
            cmd.Parameters.AddWithValue("@PrescriptionItem", TextBoxTreatment.Text)
            da.SelectCommand = cmd
            If ds.Tables("SaveRecord") IsNot Nothing Then
                ds.Tables("SaveRecord").Clear()
            End If
            da.Fill(ds, "SaveRecord")
            LoadTreatments()

        Catch ex As Exception
            MessageBox.Show(ex.Message, mazedatech)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds DataGridViewTreatments with one unticked row per Treatment item; the name handler
    ''' later ticks rows by comparing against the Treatment column.
    ''' </summary>
    Private Sub LoadTreatments()
        Try
            SqlText = "Select PrescriptionItem from DoctorPrescriptionItems Where [PrescriptionItemType]='Treatment'"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("PrescriptionItem") IsNot Nothing Then
                ds.Tables("PrescriptionItem").Clear()
            End If
            da.Fill(ds, "PrescriptionItem")
            DataGridViewTreatments.Rows.Clear()

            Dim el As Integer = ds.Tables("PrescriptionItem").Rows.Count - 1
            For i As Integer = 0 To el
                DataGridViewTreatments.Rows.Add()
                DataGridViewTreatments("IsSelected", i).Value = 0
                DataGridViewTreatments("Treatment", i).Value = ds.Tables("PrescriptionItem").Rows(i).Item("PrescriptionItem")
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, mazedatech)
        End Try
    End Sub

    ''' <summary>
    ''' "#" separates treatments in Medicine.Treatments, so it is stripped from typed treatment
    ''' names. Setting Text here raises this event again, and that second pass finds nothing left to
    ''' remove.
    ''' </summary>
    Private Sub TextBoxTreatment_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxTreatment.TextChanged
        TextBoxTreatment.Text = TextBoxTreatment.Text.Replace("#", "")
    End Sub
End Class
