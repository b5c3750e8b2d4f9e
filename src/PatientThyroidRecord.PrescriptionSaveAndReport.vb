Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PatientThyroidRecord
    Inherits System.Windows.Forms.Form

    ''' <summary>RecordDate of the record loaded from DataGridView1, which Update rewrites.</summary>
    Dim loadedRecordDate As Object = Nothing

    ''' <summary>The clinical columns of PatientThyroidRecord and the boxes that hold them.</summary>
    Private Function ThyroidFields() As Object()()
        ' Each pair is a column name and the current value of its control, read again on every
        ' call. Save builds its column and value lists from these pairs, and Update its set list.
        ' Loading and clearing find each box through FindBox. A new column therefore needs a pair
        ' here and, to be loaded and cleared, a control named by a FindBox prefix plus the column.
        ' Date pickers pass Date values, the check box a Boolean, and Treatment the text from
        ' GetTreatmentList.
        Return {
            New Object() {"PatientStage", TextBoxPatientStage.Text}, New Object() {"PostoperativeInvestigationDay", TextBoxPostoperativeInvestigationDay.Text}, New Object() {"CBC", TextBoxCBC.Text},
            New Object() {"SerumCreatinine", TextBoxSerumCreatinine.Text}, New Object() {"SerumCalcium", TextBoxSerumCalcium.Text}, New Object() {"ChestXRay", TextBoxChestXRay.Text},
            New Object() {"ThyroidHormoneLevel", TextBoxThyroidHormoneLevel.Text}, New Object() {"USG", TextBoxUSG.Text}, New Object() {"RAIUptake", TextBoxRAIUptake.Text},
            New Object() {"ThyroidScan", TextBoxThyroidScan.Text}, New Object() {"USGofNeck", TextBoxUSGofNeck.Text}, New Object() {"Comorbidity", TextBoxComorbidity.Text},
            New Object() {"Thyroidectomy", TextBoxThyroidectomy.Text}, New Object() {"HemiThyroidectomy", TextBoxHemiThyroidectomy.Text}, New Object() {"Diagnosis", TextBoxDiagnosis.Text},
            New Object() {"MenustrualHistory_LMP", TextBoxMenustrualHistory_LMP.Text}, New Object() {"MenustrualHistory_Para", TextBoxMenustrualHistory_Para.Text}, New Object() {"MenustrualHistory_ALC", TextBoxMenustrualHistory_ALC.Text},
            New Object() {"VitaminD", TextBoxVitaminD.Text}, New Object() {"AntiTgAb", TextBoxAntiTgAb.Text}, New Object() {"SerumTSH", TextBoxSerumTSH.Text},
            New Object() {"SerumCalciumLevel", TextBoxSerumCalciumLevel.Text}, New Object() {"SerumParathormone", TextBoxSerumParathormone.Text}, New Object() {"SerumThyroglobulin", TextBoxSerumThyroglobulin.Text},
            New Object() {"PatientWeight", TextBoxPatientWeight.Text}, New Object() {"OtherInvestigationResultAndDate", TextBoxOtherInvestigationResultAndDate.Text}, New Object() {"MRI", TextBoxMRI.Text},
            New Object() {"CTScan", TextBoxCTScan.Text}, New Object() {"DrugHistory", TextBoxDrugHistory.Text}, New Object() {"ChiefComplaint", TextBoxChiefComplaint.Text},
            New Object() {"Advice", TextBoxAdvice.Text}, New Object() {"SerumTSHNormalRange", ComboboxSerumTSHNormalRange.Text}, New Object() {"SerumCalciumLevelNormalRange", ComboBoxSerumCalciumLevelNormalRange.Text},
            New Object() {"SerumParathormoneNormalRange", ComboBoxSerumParathormoneNormalRange.Text}, New Object() {"SerumThyroglobulinNormalRange", ComboBoxSerumThyroglobulinNormalRange.Text}, New Object() {"AntiTgAbNormalRange", ComboBoxAntiTgAbNormalRange.Text},
            New Object() {"VitaminDNormalRange", ComboBoxVitaminDNormalRange.Text}, New Object() {"HemiThyroidectomyDate", DateTimePickerHemiThyroidectomyDate.Value}, New Object() {"ThyroidectomyDate", DateTimePickerThyroidectomyDate.Value},
            New Object() {"CBCDate", DateTimePickerCBCDate.Value}, New Object() {"ThyroidHormoneLevelDate", DateTimePickerThyroidHormoneLevelDate.Value}, New Object() {"ChestXRayDate", DateTimePickerChestXRayDate.Value},
            New Object() {"PostoperativeInvestigationDayDate", DateTimePickerPostoperativeInvestigationDayDate.Value}, New Object() {"USGDate", DateTimePickerUSGDate.Value}, New Object() {"CTScanDate", DateTimePickerCTScanDate.Value},
            New Object() {"MRIDate", DateTimePickerMRIDate.Value}, New Object() {"AblationTherapyDate", DateTimePickerAblationTherapyDate.Value},
            New Object() {"IsBreastFeeding", CheckBoxIsBreastFeeding.Checked}, New Object() {"Treatment", GetTreatmentList()}}
    End Function

    ''' <summary>Prescription rows as "type;name;dose;route;guidance;duration;generic", joined by "# " as the discharge record keeps them.</summary>
    Private Function GetTreatmentList() As String
        ' One text per prescription row; the grid's blank entry row is skipped below.
        Dim Rows As New List(Of String)
        For Each Row As DataGridViewRow In DataGridViewDoctorPrescription.Rows
            If Row.IsNewRow Then Continue For
            ' The seven cells are read by name in a fixed order, with ";" and "#" removed so a
            ' value cannot break the layout. The record loader splits this text again and accepts
            ' only rows of exactly seven parts, in this same order.
            Rows.Add(String.Join(";", {"MedicineType", "MedicineName", "MedicineDose", "MedicineRoute", "MedicineGuidance", "MedicineDuration", "GenericName"}.Select(Function(c) (Row.Cells(c).Value & "").Replace(";", "").Replace("#", ""))))
        Next
        ' Rows "a;b;c;d;e;f;g" and "h;i;j;k;l;m;n" give "a;b;c;d;e;f;g# h;i;j;k;l;m;n", and an
        ' empty grid gives "".
        Return String.Join("# ", Rows)
    End Function

    ''' <summary>The dose, duration, route and guidance lists are kept in AlnoLiaItemValues under the combo's name.</summary>
    Private Sub LoadPrescribedLists()
        ' Each combo's name without "ComboBox" is its ItemName; ComboBoxPrescribedDoses reads the
        ' "PrescribedDoses" values.
        For Each cbo As ComboBox In {ComboBoxPrescribedDoses, ComboBoxPrescribedDuration, ComboBoxPrescribedRoute, ComboBoxPrescribedGuidance}
            ' The text is kept and put back after the refill, so an entry being typed or picked
            ' survives the refresh.
            Dim Text As String = cbo.Text
            ' The blank first select gives each list an empty entry, and Copy gives each combo a
            ' table of its own.
            PopulateComboV2(cbo, FillWith(cbo.Name, "SELECT '' as ItemValue Union SELECT ItemValue FROM AlnoLiaItemValues where ItemName=?", cbo.Name.Substring("ComboBox".Length)).Copy, "ItemValue", "ItemValue")
            cbo.Text = Text
        Next
    End Sub

    Private Sub SaveListValue(ByVal cbo As ComboBox)
        ' Blank text is ignored.
        If cbo.Text.Trim = "" Then Exit Sub
        Dim ItemName As String = cbo.Name.Substring("ComboBox".Length)
        ' A value already stored under the same ItemName is refused, so each list holds it once.
        If FillWith("ItemValueExists", "select ItemValue from AlnoLiaItemValues where ItemName=? and ItemValue=?", ItemName, cbo.Text).Rows.Count > 0 Then
            MessageBox.Show("Already Exists.", belnelor)
            Exit Sub
        End If
        ' There is no Catch: a failed insert still closes the connection in Finally, then the
        ' exception leaves this method and the lists are not reloaded.
        Try
            Conn.Open()
            ExecuteWith("insert into AlnoLiaItemValues (ItemName, ItemValue, ItemActive) values (?, ?, 1)", ItemName, cbo.Text)
        Finally
            Conn.Close()
        End Try
        ' Reloading shows the new value in the list.
        LoadPrescribedLists()
    End Sub

    Private Sub RemoveListValue(ByVal cbo As ComboBox)
        If cbo.Text.Trim = "" Then Exit Sub
        ' The delete removes every stored row with this ItemName and value.
        If MessageBox.Show("Do you want to Delete?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Try
            Conn.Open()
            ExecuteWith("delete from AlnoLiaItemValues where ItemName=? and ItemValue=?", cbo.Name.Substring("ComboBox".Length), cbo.Text)
        Finally
            Conn.Close()
        End Try
        ' The text is cleared before the reload, so the refill does not put the deleted value back
        ' into the box.
        cbo.Text = ""
        LoadPrescribedLists()
    End Sub

    ''' <summary>
    ''' Each add or remove button passes its own combo, whose name picks the ItemName used by
    ''' SaveListValue and RemoveListValue.
    ''' </summary>
    Private Sub ButtonPrescribedDoses_Click(sender As Object, e As EventArgs) Handles ButtonPrescribedDoses.Click
        SaveListValue(ComboBoxPrescribedDoses)
    End Sub

    Private Sub ButtonPrescribedDuration_Click(sender As Object, e As EventArgs) Handles ButtonPrescribedDuration.Click
        SaveListValue(ComboBoxPrescribedDuration)
    End Sub

    Private Sub ButtonPrescribedRoute_Click(sender As Object, e As EventArgs) Handles ButtonPrescribedRoute.Click
        SaveListValue(ComboBoxPrescribedRoute)
    End Sub

    Private Sub ButtonPrescribedGuidance_Click(sender As Object, e As EventArgs) Handles ButtonPrescribedGuidance.Click
        SaveListValue(ComboBoxPrescribedGuidance)
    End Sub

    Private Sub ButtonRemovePrescribedDoses_Click(sender As Object, e As EventArgs) Handles ButtonRemovePrescribedDoses.Click
        RemoveListValue(ComboBoxPrescribedDoses)
    End Sub

    Private Sub ButtonRemovePrescribedDuration_Click(sender As Object, e As EventArgs) Handles ButtonRemovePrescribedDuration.Click
        RemoveListValue(ComboBoxPrescribedDuration)
    End Sub

    Private Sub ButtonRemovePrescribedRoute_Click(sender As Object, e As EventArgs) Handles ButtonRemovePrescribedRoute.Click
        RemoveListValue(ComboBoxPrescribedRoute)
    End Sub

    Private Sub ButtonRemovePrescribedGuidance_Click(sender As Object, e As EventArgs) Handles ButtonRemovePrescribedGuidance.Click
        RemoveListValue(ComboBoxPrescribedGuidance)
    End Sub

    ''' <summary>A medicine picked from the list brings its stored type, dose, route, guidance and duration.</summary>
    Private Sub ComboBoxMedicine_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxMedicine.SelectedIndexChanged, ComboBoxMedicine.LostFocus
        ' Only the text before "(" is looked up, so "Abc (Def)" searches for "Abc".
        Dim Name As String = ComboBoxMedicine.Text.Split("(")(0).Trim
        If Name = "" Then Exit Sub
        Dim Medicine As DataTable = FillWith("MedicineDefault", "select MedicineType, Dose, Route, Guidance, Duration from Medicine where MedicineName=?", Name)
        ' A name not found in Medicine leaves every box unchanged.
        If Medicine.Rows.Count = 0 Then Exit Sub
        With Medicine.Rows(0)
            ' Only empty boxes take the stored values, so choices already made are kept.
            If ComboBoxMedicineType.Text = "" Then ComboBoxMedicineType.Text = .Item("MedicineType") & ""
            If ComboBoxPrescribedDoses.Text = "" Then ComboBoxPrescribedDoses.Text = .Item("Dose") & ""
            If ComboBoxPrescribedRoute.Text = "" Then ComboBoxPrescribedRoute.Text = .Item("Route") & ""
            If ComboBoxPrescribedGuidance.Text = "" Then ComboBoxPrescribedGuidance.Text = .Item("Guidance") & ""
            If ComboBoxPrescribedDuration.Text = "" Then ComboBoxPrescribedDuration.Text = .Item("Duration") & ""
        End With
    End Sub

    ''' <summary>Adds the medicine in the entry boxes as a prescription row; "Name (Generic)" is split in two.</summary>
    Private Sub ButtonAddMedicine_Click(sender As Object, e As EventArgs) Handles ButtonAddMedicine.Click
        If ComboBoxMedicine.Text.Trim = "" Then
            MessageBox.Show("Select a medicine", belnelor)
            Exit Sub
        End If
        Dim Parts() As String = ComboBoxMedicine.Text.Split("(")
        ' The generic name is whatever follows the first "(", without the closing bracket: for
        ' "Abc (Def)", Parts(0) is "Abc " of length 4, Mid from position 6 gives "Def)", and
        ' trimming gives "Def". Without "(" it is empty.
        Dim Generic As String = IIf(Parts.Length > 1, Mid(ComboBoxMedicine.Text, Len(Parts(0)) + 2).TrimEnd(")"c).Trim, "")
        ' "X" and "Edit" fill the remove and edit button columns; the rest must follow the grid's
        ' column order through GenericName.
        DataGridViewDoctorPrescription.Rows.Add("X", "Edit", ComboBoxMedicineType.Text, Parts(0).Trim, ComboBoxPrescribedDoses.Text, ComboBoxPrescribedRoute.Text, ComboBoxPrescribedGuidance.Text, ComboBoxPrescribedDuration.Text, Generic)
        ' All entry boxes are cleared, ready for the next medicine.
        For Each cbo As ComboBox In {ComboBoxMedicine, ComboBoxMedicineType, ComboBoxPrescribedDoses, ComboBoxPrescribedRoute, ComboBoxPrescribedGuidance, ComboBoxPrescribedDuration}
            cbo.Text = ""
        Next
    End Sub

    ''' <summary>"X" removes the medicine; "Edit" puts it back in the entry boxes to be changed and added again.</summary>
    Private Sub DataGridViewDoctorPrescription_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewDoctorPrescription.CellContentClick
        ' Clicks on the header row and on the blank entry row do nothing.
        If e.RowIndex < 0 OrElse DataGridViewDoctorPrescription.Rows(e.RowIndex).IsNewRow Then Exit Sub
        Dim Column As String = DataGridViewDoctorPrescription.Columns(e.ColumnIndex).Name
        ' Only the two button columns act; clicks on other cells are ignored.
        If Column <> "dgvColRemove" And Column <> "dgvColSave" Then Exit Sub
        If Column = "dgvColSave" Then
            With DataGridViewDoctorPrescription.Rows(e.RowIndex)
                ComboBoxMedicineType.Text = .Cells("MedicineType").Value & ""
                ' The name and generic are joined back as "Name (Generic)", the form
                ' ButtonAddMedicine splits; with no generic the name stands alone.
                ComboBoxMedicine.Text = .Cells("MedicineName").Value & IIf(.Cells("GenericName").Value & "" = "", "", " (" & .Cells("GenericName").Value & ")")
                ComboBoxPrescribedDoses.Text = .Cells("MedicineDose").Value & ""
                ComboBoxPrescribedRoute.Text = .Cells("MedicineRoute").Value & ""
                ComboBoxPrescribedGuidance.Text = .Cells("MedicineGuidance").Value & ""
                ComboBoxPrescribedDuration.Text = .Cells("MedicineDuration").Value & ""
            End With
        End If
        ' Both buttons remove the row, so editing means taking it out and adding it again, which
        ' places it at the end of the grid.
        DataGridViewDoctorPrescription.Rows.RemoveAt(e.RowIndex)
    End Sub

    Private Sub ButtonRowUp_Click(sender As Object, e As EventArgs) Handles ButtonRowUp.Click
        ' Rows move one place up here and one place down below; their order is the order
        ' GetTreatmentList saves.
        MoveGridRow(DataGridViewDoctorPrescription, -1)
    End Sub

    Private Sub ButtonRowDown_Click(sender As Object, e As EventArgs) Handles ButtonRowDown.Click
        MoveGridRow(DataGridViewDoctorPrescription, 1)
    End Sub

    Private Sub LabelClearPrescription_Click(sender As Object, e As EventArgs) Handles LabelClearPrescription.Click
        DataGridViewDoctorPrescription.Rows.Clear()
    End Sub

    ''' <summary>While a medicine name cell is edited the medicine list is laid over it.</summary>
    Private Sub DataGridViewDoctorPrescription_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridViewDoctorPrescription.EditingControlShowing
        ' The column name is set before the check, so SetMedicineNameCell always has a column to
        ' write to once the list has been shown.
        DatagridMedicineNameCol = "MedicineName"
        If DataGridViewDoctorPrescription.CurrentCell.OwningColumn.Name <> DatagridMedicineNameCol Then Exit Sub
        ' The row is kept so the picked name can be written back after the edit ends.
        DatagridMedicineNameRow = DataGridViewDoctorPrescription.CurrentCell.RowIndex
        Dim Rect As Rectangle = DataGridViewDoctorPrescription.GetCellDisplayRectangle(DataGridViewDoctorPrescription.CurrentCell.ColumnIndex, DatagridMedicineNameRow, False)
        ' With the grid as its parent, the list's bounds use the grid's coordinates, the same ones
        ' GetCellDisplayRectangle returns.
        ComboBoxMedicineName.Parent = DataGridViewDoctorPrescription
        ComboBoxMedicineName.SetBounds(Rect.X, Rect.Y, Rect.Width, Rect.Height)
        ComboBoxMedicineName.Text = DataGridViewDoctorPrescription.CurrentCell.Value & ""
        ComboBoxMedicineName.Visible = True
        ComboBoxMedicineName.Focus()
    End Sub

    ''' <summary>The picked name goes back into the cell being edited and the list is hidden.</summary>
    Private Sub SetMedicineNameCell()
        ' A hidden list means there is nothing to write, so the LostFocus that follows Enter or
        ' Escape changes nothing.
        If Not ComboBoxMedicineName.Visible Or DatagridMedicineNameCol Is Nothing Then Exit Sub
        ' Hiding first keeps the later LostFocus from writing the same value again.
        ComboBoxMedicineName.Visible = False
        ' The row may be gone, for example after a remove click, so nothing is written then.
        If DatagridMedicineNameRow >= DataGridViewDoctorPrescription.Rows.Count Then Exit Sub
        Dim Parts() As String = ComboBoxMedicineName.Text.Split("(")
        DataGridViewDoctorPrescription(DatagridMedicineNameCol, DatagridMedicineNameRow).Value = Parts(0).Trim
        ' The generic cell changes only when the text has "(", split as in ButtonAddMedicine.
        If Parts.Length > 1 Then DataGridViewDoctorPrescription("GenericName", DatagridMedicineNameRow).Value = Mid(ComboBoxMedicineName.Text, Len(Parts(0)) + 2).TrimEnd(")"c).Trim
    End Sub

    Private Sub ComboBoxMedicineName_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxMedicineName.KeyPress
        ' Enter (13) writes the pick into the cell.
        If e.KeyChar = Chr(13) Then SetMedicineNameCell()
        ' Escape (27) hides the list; the LostFocus that follows finds it hidden and writes
        ' nothing, so the pick is dropped.
        If e.KeyChar = Chr(27) Then ComboBoxMedicineName.Visible = False
    End Sub

    Private Sub ComboBoxMedicineName_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxMedicineName.LostFocus
        SetMedicineNameCell()
    End Sub

    Private Sub DataGridViewDoctorPrescription_Scroll(sender As Object, e As ScrollEventArgs) Handles DataGridViewDoctorPrescription.Scroll
        ' After a scroll the list no longer sits over its cell, so it is hidden and the pick
        ' dropped.
        ComboBoxMedicineName.Visible = False
    End Sub

    Private Sub DataGridViewDoctorPrescription_Sorted(sender As Object, e As EventArgs) Handles DataGridViewDoctorPrescription.Sorted
        ' Sorting can move the edited row to another index, so the list is hidden before a wrong
        ' row could be written.
        ComboBoxMedicineName.Visible = False
    End Sub

    ''' <summary>Police stations are listed as "Thana, District"; the district follows the pick.</summary>
    Private Sub ComboBoxPoliceStation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPoliceStation.SelectedIndexChanged, ComboBoxPoliceStation.TextChanged
        ' For "A, B" the district becomes "B"; text without a comma leaves the district as it is.
        If InStr(ComboBoxPoliceStation.Text, ",") > 0 Then ComboBoxDistrict.Text = ComboBoxPoliceStation.Text.Split(",")(1).Trim
    End Sub

    ''' <summary>The patient's details and thyroid records come with the ID.</summary>
    Private Sub TextBoxPatientId_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPatientId.TextChanged
        ' The patient boxes, record grid and loaded record are all reset first, so a new or
        ' unknown ID never keeps another patient's data or lets Update rewrite another patient's
        ' record.
        For Each Box As Control In {TextBoxPatientName, TextBoxPatientAddress, TextBoxMobile, TextBoxNID, TextBoxPatientZipCode, ComboBoxSex, ComboBoxPoliceStation, ComboBoxPatientUnion, ComboBoxDistrict}
            Box.Text = ""
        Next
        DataGridView1.Rows.Clear()
        loadedRecordDate = Nothing
        If TextBoxPatientId.Text = "" Then Exit Sub
        ' A single ? takes the ID.
        Dim Patient As DataTable = FillWith("ThyroidPatient", "select PatientName, PatientAddressLine1, PatientAddressLine2, PatientCity, PatientSex, PatientPhone2, PatientBirthDate, PatientPoliceStation, NID, PatientUnion from Patient where PatientId=?", TextBoxPatientId.Text)
        If Patient.Rows.Count = 0 Then Exit Sub
        With Patient.Rows(0)
            TextBoxPatientName.Text = .Item("PatientName") & ""
            TextBoxPatientAddress.Text = .Item("PatientAddressLine1") & ""
            ' PatientAddressLine2 is shown in the zip code box and PatientCity in the district
            ' box.
            TextBoxPatientZipCode.Text = .Item("PatientAddressLine2") & ""
            ComboBoxSex.Text = .Item("PatientSex") & ""
            TextBoxMobile.Text = .Item("PatientPhone2") & ""
            ' Setting the police station fires its handler, which may change the district; the
            ' next line then sets the district stored for the patient.
            ComboBoxPoliceStation.Text = .Item("PatientPoliceStation") & ""
            ComboBoxDistrict.Text = .Item("PatientCity") & ""
            TextBoxNID.Text = .Item("NID") & ""
            ComboBoxPatientUnion.Text = .Item("PatientUnion") & ""
            If IsDate(.Item("PatientBirthDate")) Then DateTimePickerDateofBirth.Value = .Item("PatientBirthDate")
        End With
        ' The grid lists only this patient's records.
        ShowRecords("t.PatientID=?", TextBoxPatientId.Text)
    End Sub

    ''' <summary>Finds the patient by the mobile number entered, or by name when no number is given.</summary>
    Private Sub ButtonPatientID_Click(sender As Object, e As EventArgs) Handles ButtonPatientID.Click
        ' The values fill the ? marks in order: mobile, mobile, mobile, name. With a mobile number
        ' only the phone is matched; with none, the exact name is matched. The newest entry comes
        ' first, and its ID is taken.
        Dim Found As DataTable = FillWith("ThyroidPatientFind", "select PatientId from Patient where (?<>'' and PatientPhone2=?) or (?='' and PatientName=?) order by EntryOn desc", TextBoxMobile.Text, TextBoxMobile.Text, TextBoxMobile.Text, TextBoxPatientName.Text)
        If Found.Rows.Count = 0 Then
            MessageBox.Show("No patient found", belnelor)
            Exit Sub
        End If
        ' Setting the ID fires its TextChanged handler, which loads the patient and the records.
        TextBoxPatientId.Text = Found.Rows(0)("PatientId")
    End Sub

    ''' <summary>
    ''' The left outer join keeps records whose patient row is missing, and the text ends in "where
    ''' " so each caller appends its condition.
    ''' </summary>
    Private Const RecordQuery As String = "select t.*, p.PatientName, p.PatientSex, p.PatientAddressLine1, p.PatientPhone2 as Phone, p.PatientBirthDate from PatientThyroidRecord t left outer join Patient p on t.PatientID=p.PatientId where "

    Private Sub ShowRecords(ByVal Condition As String, ByVal ParamArray Values() As Object)
        ' Condition's ? marks take Values in order.
        Dim Records As DataTable = FillWith("PatientThyroidRecords", RecordQuery & Condition & " order by t.RecordDate", Values)
        DataGridView1.Rows.Clear()
        For Each Row As DataRow In Records.Rows
            Dim r As Integer = DataGridView1.Rows.Add()
            ' Each grid column is filled from the result column of the same name, so grid column
            ' order does not matter and grid columns with no match stay empty.
            For Each Column As DataGridViewColumn In DataGridView1.Columns
                If Records.Columns.Contains(Column.Name) Then DataGridView1(Column.Index, r).Value = Row(Column.Name)
            Next
        Next
    End Sub

    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        ' Adding a day to the To date with a strict < takes in all of that day.
        ShowRecords("t.RecordDate>=? and t.RecordDate<?", DTPFrom.Value.Date, DTPTo.Value.Date.AddDays(1))
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' The filter works on the rows shown, in the column last clicked (col); upper-casing both
        ' sides ignores case, and the stars make it a contains match.
        Dim t As String = "*" + TextBoxSearchValue.Text.ToUpper + "*"
        Try
            For r As Integer = 0 To DataGridView1.Rows.Count - 1
                ' The blank entry row is skipped.
                If DataGridView1.Rows(r).IsNewRow Then Continue For
                DataGridView1.Rows(r).Visible = (DataGridView1.Item(col, r).Value & "").ToString.ToUpper Like t
            Next
        Catch ex As ArgumentException
            ' An incomplete pattern, such as an unclosed "[", leaves the rows as they are until
            ' the text forms a valid pattern.
        End Try
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If e.RowIndex = -1 Then Exit Sub
        ' Header-row clicks are ignored, and a row-header click keeps the previous column.
        If e.ColumnIndex <> -1 Then col = e.ColumnIndex
    End Sub

    ''' <summary>Loads the listed record into the form, ready to be updated or reported.</summary>
    Private Sub DataGridView1_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick
        If e.RowIndex < 0 OrElse DataGridView1.Rows(e.RowIndex).IsNewRow Then Exit Sub
        ' RecordDate is read before the ID changes, because a new ID fires its handler, which
        ' rebuilds the grid and resets loadedRecordDate.
        Dim RecordDate As Object = DataGridView1("RecordDate", e.RowIndex).Value
        If TextBoxPatientId.Text <> DataGridView1("PatientID", e.RowIndex).Value & "" Then TextBoxPatientId.Text = DataGridView1("PatientID", e.RowIndex).Value & ""
        Dim Record As DataTable = FillWith("PatientThyroidRecordLoad", "select * from PatientThyroidRecord where PatientID=? and RecordDate=?", TextBoxPatientId.Text, RecordDate)
        If Record.Rows.Count = 0 Then Exit Sub
        ' Set only after the ID change, so the handler's reset cannot undo it.
        loadedRecordDate = RecordDate
        With Record.Rows(0)
            DateTimePickerPatientRecordDate.Value = .Item("RecordDate")
            ' The check box is set here because FindBox finds no control for this column and the
            ' loop below leaves it alone; null counts as unchecked.
            CheckBoxIsBreastFeeding.Checked = .Item("IsBreastFeeding") IsNot DBNull.Value AndAlso CBool(.Item("IsBreastFeeding"))
            For Each Field As Object() In ThyroidFields()
                Dim Value As Object = .Item(CStr(Field(0)))
                If Field(0) = "Treatment" Then
                    DataGridViewDoctorPrescription.Rows.Clear()
                    ' An empty Treatment still splits into one part, which fails the seven-part
                    ' test and adds no row.
                    For Each Medicine As String In (Value & "").Split("#")
                        Dim Parts() As String = Medicine.Trim.Split(";")
                        If Parts.Length = 7 Then DataGridViewDoctorPrescription.Rows.Add("X", "Edit", Parts(0), Parts(1), Parts(2), Parts(3), Parts(4), Parts(5), Parts(6))
                    Next
                    Continue For
                End If
                Dim Box As Control = FindBox(Field(0))
                If TypeOf Box Is DateTimePicker Then
                    ' A null or unreadable date leaves the picker at its earlier value.
                    If IsDate(Value) Then CType(Box, DateTimePicker).Value = Value
                ElseIf Box IsNot Nothing AndAlso Not TypeOf Box Is CheckBox Then
                    ' Appending "" shows a null column as empty text.
                    Box.Text = Value & ""
                End If
            Next
        End With
    End Sub

    ''' <summary>The box that ThyroidFields reads a column from, or Nothing.</summary>
    Private Function FindBox(ByVal Column As String) As Control
        ' The prefixes cover the names used in ThyroidFields, including
        ' ComboboxSerumTSHNormalRange; controls inside containers are searched too.
        For Each Prefix As String In {"TextBox", "ComboBox", "Combobox", "DateTimePicker"}
            Dim Found() As Control = Me.Controls.Find(Prefix & Column, True)
            If Found.Length > 0 Then Return Found(0)
        Next
        Return Nothing
    End Function

    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        ' An empty name means the patient lookup found no one.
        If TextBoxPatientId.Text = "" Or TextBoxPatientName.Text = "" Then
            MessageBox.Show("Enter the patient ID", belnelor)
            Exit Sub
        End If
        If MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Dim Fields()() As Object = ThyroidFields()
        ' The record is keyed by patient ID and this picker's date, the pair that loading and
        ' Update match on.
        Dim NewDate As Date = DateTimePickerPatientRecordDate.Value
        Try
            Conn.Open()
            ' The column list and the ? marks come from the same Fields, so they match in count
            ' and order: N fields give N+3 columns and N+3 marks, the first three being ID, date
            ' and UserName. A loaded record is not rewritten; a new one is inserted.
            ExecuteWith("insert into PatientThyroidRecord (PatientID, RecordDate, EntryBy, " & String.Join(", ", Fields.Select(Function(f) CStr(f(0)))) & ") values (?,?,?," & String.Join(",", Fields.Select(Function(f) "?")) & ")", New Object() {TextBoxPatientId.Text, NewDate, UserName}.Concat(Fields.Select(Function(f) f(1))).ToArray)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            Exit Sub
        Finally
            Conn.Close()
        End Try
        MessageBox.Show("Saved", belnelor)
        ShowRecords("t.PatientID=?", TextBoxPatientId.Text)
        ' Set after the refresh so Update and the report now point at the record just saved.
        loadedRecordDate = NewDate
    End Sub

    Private Sub ButtonUpdate_Click(sender As Object, e As EventArgs) Handles ButtonUpdate.Click
        ' Only a record loaded from the grid or just saved can be updated.
        If loadedRecordDate Is Nothing Then
            MessageBox.Show("Select a saved record to update", belnelor)
            Exit Sub
        End If
        If MessageBox.Show("Do you want to update?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Dim Fields()() As Object = ThyroidFields()
        Try
            Conn.Open()
            ' The set list and its values come from the same Fields, then the ID and the loaded
            ' date fill the two where marks; the record date is not in the set list, so changing
            ' the date picker does not move the record.
            ExecuteWith("update PatientThyroidRecord set " & String.Join(", ", Fields.Select(Function(f) f(0) & "=?")) & " where PatientID=? and RecordDate=?", Fields.Select(Function(f) f(1)).Concat({TextBoxPatientId.Text, loadedRecordDate}).ToArray)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            Exit Sub
        Finally
            Conn.Close()
        End Try
        MessageBox.Show("Updated", belnelor)
        ' loadedRecordDate is kept across the refresh, so the form still points at the updated
        ' record.
        Dim Kept As Object = loadedRecordDate
        ShowRecords("t.PatientID=?", TextBoxPatientId.Text)
        loadedRecordDate = Kept
    End Sub

    Private Sub ButtonClearForm_Click(sender As Object, e As EventArgs) Handles ButtonClearForm.Click
        ' Emptying the ID fires its handler, which clears the patient boxes, the record grid and
        ' the loaded record.
        TextBoxPatientId.Text = ""
        For Each Field As Object() In ThyroidFields()
            Dim Box As Control = FindBox(Field(0))
            ' Pickers keep their dates; every other box found for a column is emptied.
            If Box IsNot Nothing AndAlso Not TypeOf Box Is DateTimePicker Then Box.Text = ""
        Next
        CheckBoxIsBreastFeeding.Checked = False
        DataGridViewDoctorPrescription.Rows.Clear()
    End Sub

    Private Sub ButtonUpdatePatientInfo_Click(sender As Object, e As EventArgs) Handles ButtonUpdatePatientInfo.Click
        If TextBoxPatientId.Text = "" Then Exit Sub
        If MessageBox.Show("Do you want to update patient info?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Try
            Conn.Open()
            ' The eleven values follow the ? marks in order, and the birth date is stored without
            ' its time of day.
            ExecuteWith("Update Patient set PatientName=?, PatientAddressLine1=?, PatientAddressLine2=?, PatientCity=?, PatientPhone2=?, PatientSex=?, PatientBirthDate=?, PatientPoliceStation=?, NID=?, PatientUnion=? where PatientID=?", TextBoxPatientName.Text, TextBoxPatientAddress.Text, TextBoxPatientZipCode.Text, ComboBoxDistrict.Text, TextBoxMobile.Text, ComboBoxSex.Text, DateTimePickerDateofBirth.Value.Date, ComboBoxPoliceStation.Text, TextBoxNID.Text, ComboBoxPatientUnion.Text, TextBoxPatientId.Text)
            MessageBox.Show("Patient info updated.", belnelor)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        Finally
            Conn.Close()
        End Try
    End Sub

    ''' <summary>The thyroid report of the record on the form, or of the patient's latest one.</summary>
    Private Sub ButtonThyroidReport_Click(sender As Object, e As EventArgs) Handles ButtonThyroidReport.Click
        Dim Rows As DataTable
        ' With no record loaded, "select " becomes "select top 1 " (RecordQuery has that word
        ' once) and the newest record is taken; otherwise the loaded one is. Both read saved data,
        ' so unsaved edits on the form are not reported.
        If loadedRecordDate Is Nothing Then
            Rows = FillWith("PatientThyroidReport", RecordQuery.Replace("select ", "select top 1 ") & "t.PatientID=? order by t.RecordDate desc", TextBoxPatientId.Text)
        Else
            Rows = FillWith("PatientThyroidReport", RecordQuery & "t.PatientID=? and t.RecordDate=?", TextBoxPatientId.Text, loadedRecordDate)
        End If
        If Rows.Rows.Count = 0 Then
            MessageBox.Show("No thyroid record found", belnelor)
            Exit Sub
        End If
        ' The pad print check box is passed to the report under the name PadPrint.
        ShowReport("CrystalReportPMSThyroidReport", Rows, Me, "PadPrint", CheckBoxPadPrint.Checked)
    End Sub
End Class
