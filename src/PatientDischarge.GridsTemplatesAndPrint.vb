Imports ClassLibraryMicrosoftVisualStudio
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class PatientDischarge
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both doctor boxes below bind to the "Doctors" table, and the medicine overlay binds to
    ''' "Prescribe_Medicine", so these two FillList calls must run before them. Each box gets its
    ''' own Copy, so picking a doctor in one box does not move the selection in the others.
    ''' </summary>
    Private Sub PatientDischarge_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Each list keeps a blank first entry so a box may stay empty.
        FillList(ComboBoxPhysician, "Doctors", "select '' as Name union select Doctor_Name from DoctorSetup")
        ComboBoxAdmitUnder.DataSource = ds.Tables("Doctors").Copy : ComboBoxAdmitUnder.DisplayMember = "Name"
        ComboBoxMedicalOfficer.DataSource = ds.Tables("Doctors").Copy : ComboBoxMedicalOfficer.DisplayMember = "Name"
        FillList(ComboBoxDepartment, "DischargeDepartment", "select '' as Name union select Name from Department")
        FillList(ComboBoxPathologyTest, "DischargeTests", "select '' as Name union select TEST_TITLE from TestSetup")
        FillList(ComboBoxDoctorAdvice, "DischargeAdvice", "select '' as Name union select ItemValue from AlnoLiaItemValues where ItemName='DoctorAdvice'")
        FillList(ComboBoxDiagnosisName, "DischargeDiagnosis", "select '' as Name union select ItemValue from AlnoLiaItemValues where ItemName='Diagnosis'")
        ' Medicine entries read "Name (Generic)". A missing generic name comes out as "Name ()"
        ' because of coalesce. The add, edit and overlay code later splits the entry at "(" again.
        FillList(ComboBoxMedicine, "Prescribe_Medicine", "Select '' as Name Union select MedicineName + ' (' + coalesce(GenericName,'') + ')' from Medicine Where Active='True'")
        ComboBoxMedicineName.DataSource = ds.Tables("Prescribe_Medicine").Copy : ComboBoxMedicineName.DisplayMember = "Name"
        ' The overlay list stays hidden until a medicine name cell in the prescription grid goes
        ' into edit mode.
        ComboBoxMedicineName.Visible = False
        LoadTemplates()
    End Sub

    ''' <summary>
    ''' Runs the query into the named table and binds a copy of it to the box, with "Name" as both
    ''' the display and value column. Every query passed here must therefore name its column Name.
    ''' With UNION, the column name comes from the first select, which is the blank '' as Name.
    ''' </summary>
    Private Sub FillList(ByVal cbo As ComboBox, ByVal TableName As String, ByVal Query As String)
        cmd = New OleDb.OleDbCommand(Query, Conn)
        da.SelectCommand = cmd
        ' The table is emptied first, so a repeat call such as LoadTemplates after a save starts
        ' from no rows instead of adding to the old ones.
        If ds.Tables(TableName) IsNot Nothing Then ds.Tables(TableName).Clear()
        da.Fill(ds, TableName)
        PopulateComboV2(cbo, ds.Tables(TableName).Copy, "Name", "Name")
    End Sub

    ''' <summary>
    ''' Called at load and again after each template save or delete, so the box lists the template
    ''' names now stored.
    ''' </summary>
    Private Sub LoadTemplates()
        FillList(ComboBoxTemplate, "DischargeTemplate", "select '' as Name union select ItemValue from AlnoLiaItemValues where ItemName='DischargeTemplate'")
    End Sub

    Private Sub PatientDischarge_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        formShown = 1
        ' Focus is set in Shown rather than Load, because a control cannot take focus before the
        ' form is visible.
        TextBoxTrackNumber.Focus()
    End Sub

    ''' <summary>Moves the current row of a grid one place up (-1) or down (+1).</summary>
    Private Sub MoveRow(ByVal dgv As DataGridView, ByVal Offset As Integer)
        ' The placeholder row for new entries is never moved, and nothing happens when no row is
        ' current.
        If dgv.CurrentRow Is Nothing OrElse dgv.CurrentRow.IsNewRow Then Exit Sub
        Dim r As Integer = dgv.CurrentRow.Index
        ' last is the index of the last real row. For example, 4 data rows plus the new-row
        ' placeholder give Count 5, so last = 5 - 1 - 1 = 3. Moving row 3 down then asks for 4,
        ' which is greater than 3, so nothing happens.
        Dim last As Integer = dgv.Rows.Count - 1 - IIf(dgv.AllowUserToAddRows, 1, 0)
        If r + Offset < 0 Or r + Offset > last Then Exit Sub
        Dim Row As DataGridViewRow = dgv.Rows(r)
        ' The same row object is removed and inserted again, so its cell values travel with it.
        ' Rows.Insert like this needs an unbound grid, and these grids get their rows through
        ' Rows.Add.
        dgv.Rows.RemoveAt(r)
        dgv.Rows.Insert(r + Offset, Row)
        ' The moved row is made current again, in the same column, so repeated clicks keep moving
        ' the same row.
        dgv.CurrentCell = dgv(dgv.CurrentCell.ColumnIndex, r + Offset)
        ' The diagnosis text must follow the grid order, so it is rebuilt after a move in that
        ' grid.
        If dgv Is DataGridViewDiagnosis Then SetDiagnosisText()
    End Sub

    ''' <summary>
    ''' Each up/down pair passes its own grid to MoveRow, with -1 for up and +1 for down.
    ''' </summary>
    Private Sub ButtonRowUp_Click(sender As Object, e As EventArgs) Handles ButtonRowUp.Click
        MoveRow(DataGridViewDoctorPrescription, -1)
    End Sub

    Private Sub ButtonRowDown_Click(sender As Object, e As EventArgs) Handles ButtonRowDown.Click
        MoveRow(DataGridViewDoctorPrescription, 1)
    End Sub

    Private Sub ButtonAdviceRowUp_Click(sender As Object, e As EventArgs) Handles ButtonAdviceRowUp.Click
        MoveRow(DataGridViewDoctorAdvice, -1)
    End Sub

    Private Sub ButtonAdviceRowDown_Click(sender As Object, e As EventArgs) Handles ButtonAdviceRowDown.Click
        MoveRow(DataGridViewDoctorAdvice, 1)
    End Sub

    Private Sub ButtonDiagnosisRowUp_Click(sender As Object, e As EventArgs) Handles ButtonDiagnosisRowUp.Click
        MoveRow(DataGridViewDiagnosis, -1)
    End Sub

    Private Sub ButtonDiagnosisRowDown_Click(sender As Object, e As EventArgs) Handles ButtonDiagnosisRowDown.Click
        MoveRow(DataGridViewDiagnosis, 1)
    End Sub

    Private Sub ButtonTestRowUp_Click(sender As Object, e As EventArgs) Handles ButtonTestRowUp.Click
        MoveRow(DataGridViewPathologyTest, -1)
    End Sub

    Private Sub ButtonTestRowDown_Click(sender As Object, e As EventArgs) Handles ButtonTestRowDown.Click
        MoveRow(DataGridViewPathologyTest, 1)
    End Sub

    ''' <summary>The diagnosis box keeps one "name#code" line per diagnosis row, as the track lookup reads it.</summary>
    Private Sub SetDiagnosisText()
        Dim Lines As New List(Of String)
        For Each Row As DataGridViewRow In DataGridViewDiagnosis.Rows
            ' Rows with an empty name are skipped, and an empty code still leaves the "#". For
            ' example, rows (Fever, R50) and (Cough, empty) give "Fever#R50" and "Cough#". Value &
            ' "" turns an empty cell into "".
            If Not Row.IsNewRow AndAlso Row.Cells("DiagnosisName").Value & "" <> "" Then Lines.Add(Row.Cells("DiagnosisName").Value & "#" & Row.Cells("DiagnosisCode").Value)
        Next
        ' Lines are joined with a bare line feed, which is what the template loader splits on.
        RichTextBoxDiagnosis.Text = String.Join(vbLf, Lines)
    End Sub

    ''' <summary>Diagnoses are kept in the list as "name#code".</summary>
    Private Sub ComboBoxDiagnosisName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxDiagnosisName.SelectedIndexChanged
        ' Picking "Fever#R50" puts "R50" in the code box. Only the part after the first "#" is
        ' taken.
        If InStr(ComboBoxDiagnosisName.Text, "#") > 0 Then TextBoxDiagnosisCode.Text = ComboBoxDiagnosisName.Text.Split("#")(1)
    End Sub

    Private Sub TextBoxDiagnosisCode_TextChanged(sender As Object, e As EventArgs) Handles TextBoxDiagnosisCode.TextChanged
        ' Setting the code from the name fires this handler. The "#" check stops that from
        ' starting a reverse lookup, and an empty code box is not looked up either.
        If TextBoxDiagnosisCode.Text = "" Or InStr(ComboBoxDiagnosisName.Text, "#") > 0 Then Exit Sub
        ' The pattern '%#code' matches stored items that end in "#" plus the typed code. Single
        ' quotes are doubled so the typed code stays inside the SQL string literal.
        Dim Found As String = GetSingleData("AlnoLiaItemValues", "ItemValue", "select ItemValue from AlnoLiaItemValues where ItemName='Diagnosis' and ItemValue like '%#" & Replace(TextBoxDiagnosisCode.Text, "'", "''") & "'")
        ' After this the name box holds a "#", so further typing in the code box no longer
        ' searches until the name is cleared.
        If Found <> "" Then ComboBoxDiagnosisName.Text = Found
    End Sub

    Private Sub ButtonDiagnosis_Click(sender As Object, e As EventArgs) Handles ButtonDiagnosis.Click
        ' Only the part before "#" is stored as the name. Free text without a "#" is used whole.
        Dim Name As String = ComboBoxDiagnosisName.Text.Split("#")(0).Trim
        If Name = "" Then Exit Sub
        Dim r As Integer = DataGridViewDiagnosis.Rows.Add()
        ' The "X" marks the remove column, so a click on it goes through RemoveGridRow.
        DataGridViewDiagnosis("dgvColRemoveDiagnosis", r).Value = "X"
        DataGridViewDiagnosis("DiagnosisName", r).Value = Name
        DataGridViewDiagnosis("DiagnosisCode", r).Value = TextBoxDiagnosisCode.Text
        SetDiagnosisText()
        ' The code box ends up empty, so its TextChanged handler exits at once and does no lookup.
        ComboBoxDiagnosisName.Text = "" : TextBoxDiagnosisCode.Text = ""
    End Sub

    Private Sub ButtonRemoveDiagnosis_Click(sender As Object, e As EventArgs) Handles ButtonRemoveDiagnosis.Click
        ' Needs a real current row, because the placeholder row cannot be removed.
        If DataGridViewDiagnosis.CurrentRow Is Nothing OrElse DataGridViewDiagnosis.CurrentRow.IsNewRow Then Exit Sub
        DataGridViewDiagnosis.Rows.Remove(DataGridViewDiagnosis.CurrentRow)
        SetDiagnosisText()
    End Sub

    ''' <summary>A click on a grid's "X" column removes that row.</summary>
    Private Sub RemoveGridRow(ByVal dgv As DataGridView, ByVal e As DataGridViewCellEventArgs, ByVal RemoveColumn As String)
        ' Clicks on the column header (row -1) or on the placeholder row are ignored.
        If e.RowIndex < 0 OrElse dgv.Rows(e.RowIndex).IsNewRow Then Exit Sub
        ' Only a click in the named remove column deletes the row. Other cells stay editable.
        If dgv.Columns(e.ColumnIndex).Name <> RemoveColumn Then Exit Sub
        dgv.Rows.RemoveAt(e.RowIndex)
    End Sub

    Private Sub DataGridViewDiagnosis_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewDiagnosis.CellContentClick
        RemoveGridRow(DataGridViewDiagnosis, e, "dgvColRemoveDiagnosis")
        ' The text is rebuilt after every content click, because RemoveGridRow does not report
        ' whether it removed anything.
        SetDiagnosisText()
    End Sub

    Private Sub DataGridViewDoctorAdvice_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewDoctorAdvice.CellContentClick
        RemoveGridRow(DataGridViewDoctorAdvice, e, "dgvColRemoveAdvice")
    End Sub

    Private Sub DataGridViewPathologyTest_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewPathologyTest.CellContentClick
        RemoveGridRow(DataGridViewPathologyTest, e, "dgvColRemoveInvestigation")
    End Sub

    ''' <summary>"X" removes the medicine; the save column puts the row back in the entry boxes to be changed and added again.</summary>
    Private Sub DataGridViewDoctorPrescription_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewDoctorPrescription.CellContentClick
        If e.RowIndex < 0 OrElse DataGridViewDoctorPrescription.Rows(e.RowIndex).IsNewRow Then Exit Sub
        ' "Edit" copies the row back into the entry boxes so it can be changed and added again
        ' with ButtonAddMedicine.
        If DataGridViewDoctorPrescription.Columns(e.ColumnIndex).Name = "dgvColSave" Then
            With DataGridViewDoctorPrescription.Rows(e.RowIndex)
                ComboBoxMedicineType.Text = .Cells("MedicineType").Value & ""
                ' Rebuilds the "Name (Generic)" form of the medicine list, or just the name when
                ' there is no generic. If this starts the default lookup, the row's own dose,
                ' route, guidance and duration are written after it and still win.
                ComboBoxMedicine.Text = .Cells("MedicineName").Value & IIf(.Cells("GenericName").Value & "" = "", "", " (" & .Cells("GenericName").Value & ")")
                ComboBoxPrescribedDoses.Text = .Cells("MedicineDose").Value & ""
                ComboBoxPrescribedRoute.Text = .Cells("MedicineRoute").Value & ""
                ComboBoxPrescribedGuidance.Text = .Cells("MedicineGuidance").Value & ""
                ComboBoxPrescribedDuration.Text = .Cells("MedicineDuration").Value & ""
            End With
        End If
        ' Both Edit and X delete the row. An edited medicine comes back as a new row at the end of
        ' the grid when it is added again.
        If DataGridViewDoctorPrescription.Columns(e.ColumnIndex).Name = "dgvColSave" Or DataGridViewDoctorPrescription.Columns(e.ColumnIndex).Name = "dgvColRemove" Then DataGridViewDoctorPrescription.Rows.RemoveAt(e.RowIndex)
    End Sub

    ''' <summary>A medicine picked from the list brings its stored type, dose, route, guidance and duration.</summary>
    Private Sub ComboBoxMedicine_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxMedicine.SelectedIndexChanged, ComboBoxMedicine.LostFocus
        ' Only the part before "(" is looked up, so "Drug (Gen)" searches for "Drug". The handler
        ' also runs on LostFocus, so a typed name gets its defaults too.
        Dim Name As String = ComboBoxMedicine.Text.Split("(")(0).Trim
        If Name = "" Then Exit Sub
        SqlText = "select MedicineType, Dose, Route, Guidance, Duration from Medicine where MedicineName=?"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        ' The name goes in as a positional OLE DB parameter, so quotes in it need no escaping.
        cmd.Parameters.AddWithValue("?", Name)
        da.SelectCommand = cmd
        If ds.Tables("MedicineDefault") IsNot Nothing Then ds.Tables("MedicineDefault").Clear()
        da.Fill(ds, "MedicineDefault")
        ' When no medicine matches, the boxes are left as they are.
        If ds.Tables("MedicineDefault").Rows.Count = 0 Then Exit Sub
        With ds.Tables("MedicineDefault").Rows(0)
            ' Only empty boxes are filled, so values the user already chose are never overwritten.
            ' & "" turns a DBNull field into "".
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
        ' For "Drug (Gen)", Parts is {"Drug ", "Gen)"}.
        Dim Parts() As String = ComboBoxMedicine.Text.Split("(")
        Dim r As Integer = DataGridViewDoctorPrescription.Rows.Add()
        With DataGridViewDoctorPrescription.Rows(r)
            .Cells("dgvColRemove").Value = "X"
            .Cells("dgvColSave").Value = "Edit"
            .Cells("MedicineType").Value = ComboBoxMedicineType.Text
            .Cells("MedicineName").Value = Parts(0).Trim
            ' Takes the text after "Drug (" and trims the closing bracket, giving "Gen". For "Drug
            ' ()", Mid from position 7 gives ")", which trims to "".
            .Cells("GenericName").Value = IIf(Parts.Length > 1, Mid(ComboBoxMedicine.Text, Len(Parts(0)) + 2).TrimEnd(")"c).Trim, "")
            .Cells("MedicineDose").Value = ComboBoxPrescribedDoses.Text
            .Cells("MedicineRoute").Value = ComboBoxPrescribedRoute.Text
            .Cells("MedicineGuidance").Value = ComboBoxPrescribedGuidance.Text
            .Cells("MedicineDuration").Value = ComboBoxPrescribedDuration.Text
        End With
        SetDatagridvalue(DataGridViewDoctorPrescription)
        ' The boxes are cleared for the next entry. The medicine handler exits on the empty name,
        ' so no defaults are written back.
        For Each cbo As ComboBox In {ComboBoxMedicine, ComboBoxMedicineType, ComboBoxPrescribedDoses, ComboBoxPrescribedRoute, ComboBoxPrescribedGuidance, ComboBoxPrescribedDuration}
            cbo.Text = ""
        Next
    End Sub

    Private Sub ButtonMedicine_Click(sender As Object, e As EventArgs) Handles ButtonMedicine.Click
        ' Opened as a non-modal child of the same MDI parent, so this form stays open behind it.
        Dim Medicines As New PMS_Medicine
        Medicines.MdiParent = Me.MdiParent
        Medicines.Show()
    End Sub

    ''' <summary>While a medicine name cell is edited the medicine list is laid over it.</summary>
    Private Sub DataGridViewDoctorPrescription_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridViewDoctorPrescription.EditingControlShowing
        ' Only the column named by DatagridMedicineNameCol gets the overlay. Other columns use the
        ' grid's normal editor.
        If DataGridViewDoctorPrescription.CurrentCell.OwningColumn.Name <> DatagridMedicineNameCol Then Exit Sub
        ' The row is saved now, because the overlay writes its value back later, after focus has
        ' left the grid.
        DatagridMedicineNameRow = DataGridViewDoctorPrescription.CurrentCell.RowIndex
        ' The cell rectangle is in the grid's coordinates. That is why the overlay's Parent is set
        ' to the grid before its bounds are set.
        Dim Rect As Rectangle = DataGridViewDoctorPrescription.GetCellDisplayRectangle(DataGridViewDoctorPrescription.CurrentCell.ColumnIndex, DatagridMedicineNameRow, False)
        ComboBoxMedicineName.Parent = DataGridViewDoctorPrescription
        ComboBoxMedicineName.SetBounds(Rect.X, Rect.Y, Rect.Width, Rect.Height)
        ComboBoxMedicineName.Text = DataGridViewDoctorPrescription.CurrentCell.Value & ""
        ComboBoxMedicineName.Visible = True
        ComboBoxMedicineName.Focus()
    End Sub

    ''' <summary>The picked name goes back into the cell being edited and the list is hidden.</summary>
    Private Sub SetMedicineNameCell()
        ' Enter writes the value and hides the list, and then LostFocus calls this again. The
        ' visibility check turns that second call into no-op.
        If Not ComboBoxMedicineName.Visible Then Exit Sub
        ComboBoxMedicineName.Visible = False
        ' The target row may have been removed with Edit or X while the list was open, so an index
        ' past the end is skipped.
        If DatagridMedicineNameRow >= DataGridViewDoctorPrescription.Rows.Count Then Exit Sub
        Dim Parts() As String = ComboBoxMedicineName.Text.Split("(")
        DataGridViewDoctorPrescription(DatagridMedicineNameCol, DatagridMedicineNameRow).Value = Parts(0).Trim
        ' The generic name cell changes only when the picked text has a "(". Otherwise the old
        ' generic name stays.
        If Parts.Length > 1 Then DataGridViewDoctorPrescription("GenericName", DatagridMedicineNameRow).Value = Mid(ComboBoxMedicineName.Text, Len(Parts(0)) + 2).TrimEnd(")"c).Trim
    End Sub

    Private Sub ComboBoxMedicineName_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxMedicineName.KeyPress
        ' Enter (13) writes the pick. Escape (27) only hides the list, so the LostFocus that
        ' follows finds it hidden and writes nothing.
        If e.KeyChar = Chr(13) Then SetMedicineNameCell()
        If e.KeyChar = Chr(27) Then ComboBoxMedicineName.Visible = False
    End Sub

    Private Sub ComboBoxMedicineName_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxMedicineName.LostFocus
        SetMedicineNameCell()
    End Sub

    Private Sub DataGridViewDoctorPrescription_Scroll(sender As Object, e As ScrollEventArgs) Handles DataGridViewDoctorPrescription.Scroll
        ' Scrolling moves the cell away from the overlay, so the list is hidden without writing
        ' the pick.
        ComboBoxMedicineName.Visible = False
    End Sub

    Private Sub DataGridViewDoctorPrescription_Sorted(sender As Object, e As EventArgs) Handles DataGridViewDoctorPrescription.Sorted
        ' Sorting can put another row under the saved index, so the list is hidden without
        ' writing.
        ComboBoxMedicineName.Visible = False
    End Sub

    Private Sub ComboBoxDoctorAdvice_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxDoctorAdvice.SelectedIndexChanged
        If ComboBoxDoctorAdvice.Text.Trim = "" Then Exit Sub
        ' Adds a row with the remove marker first and the advice text second, in the grid's column
        ' order.
        DataGridViewDoctorAdvice.Rows.Add("X", ComboBoxDoctorAdvice.Text)
    End Sub

    Private Sub ComboBoxPathologyTest_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPathologyTest.SelectedIndexChanged
        If ComboBoxPathologyTest.Text.Trim = "" Then Exit Sub
        ' Adds a row with the remove marker and the test name, and leaves the third cell empty.
        DataGridViewPathologyTest.Rows.Add("X", ComboBoxPathologyTest.Text, "")
    End Sub

    Private Sub LabelClearAdvice_Click(sender As Object, e As EventArgs) Handles LabelClearAdvice.Click
        DataGridViewDoctorAdvice.Rows.Clear()
    End Sub

    Private Sub LabelUnselectAll_Click(sender As Object, e As EventArgs) Handles LabelUnselectAll.Click
        DataGridViewPathologyTest.Rows.Clear()
    End Sub

    Private Sub ButtonClearForm_Click(sender As Object, e As EventArgs) Handles ButtonClearForm.Click
        ' The track box is cleared first, then the entry fields, then the listing grid.
        TextBoxTrackNumber.Text = ""
        ClearAll()
        DataGridView1.Rows.Clear()
    End Sub

    ''' <summary>The short track box fills the track number, which loads the patient.</summary>
    Private Sub TextBoxTrackNo_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTrackNo.TextChanged
        ' Shorter text is ignored, so partial typing does not trigger a load. Each keystroke past
        ' 8 characters copies the text again.
        If Len(TextBoxTrackNo.Text) >= 8 Then TextBoxTrackNumber.Text = TextBoxTrackNo.Text
    End Sub

    ''' <summary>A template holds the diagnosis, treatment and advice, as the discharge record keeps them.</summary>
    Private Sub ButtonSaveTemplate_Click(sender As Object, e As EventArgs) Handles ButtonSaveTemplate.Click
        ' A template named "Fever" is stored as one row ItemName='DischargeTemplate',
        ' ItemValue='Fever', which the template list shows. It also gets three rows named
        ' "DischargeTemplate:Fever:Diagnosis", ":Treatment" and ":Advice" that hold the contents.
        Dim Name As String = ComboBoxTemplate.Text.Trim
        If Name = "" Then
            MessageBox.Show("Enter a template name", belnelor)
            Exit Sub
        End If
        If MessageBox.Show("Do you want to save the template?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' SetDatagridvalue runs on both grids before their lists are built, in the same order the
        ' update uses.
        SetDatagridvalue(DataGridViewDoctorAdvice)
        SetDatagridvalue(DataGridViewDoctorPrescription)
        Try
            ' RunTemplateSql does not open the connection itself, so the caller opens it here and
            ' the Finally block closes it.
            Conn.Open()
            ' Deleting the name row and all its part rows first makes a save under an existing
            ' name replace that template.
            RunTemplateSql("delete from AlnoLiaItemValues where (ItemName='DischargeTemplate' and ItemValue=?) or ItemName like ?", Name, "DischargeTemplate:" & Name & ":%")
            RunTemplateSql("insert into AlnoLiaItemValues (ItemName, ItemValue, ItemActive) values ('DischargeTemplate', ?, 1)", Name)
            For Each Part As String() In {New String() {"Diagnosis", RichTextBoxDiagnosis.Text}, New String() {"Treatment", GetTreatmentList()}, New String() {"Advice", GetAdviceList()}}
                RunTemplateSql("insert into AlnoLiaItemValues (ItemName, ItemValue, ItemActive) values (?, ?, 1)", "DischargeTemplate:" & Name & ":" & Part(0), Part(1))
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            ' Exit Sub skips the list reload and the success message, while Finally still closes
            ' the connection.
            Exit Sub
        Finally
            Conn.Close()
        End Try
        LoadTemplates()
        MessageBox.Show("Template saved", belnelor)
    End Sub

    ''' <summary>
    ''' OLE DB binds "?" markers by position, not by name, so Values must follow the order of the
    ''' markers in Query. Update and patient statements use this helper too.
    ''' </summary>
    Private Sub RunTemplateSql(ByVal Query As String, ByVal ParamArray Values() As Object)
        cmd = New OleDb.OleDbCommand(Query, Conn)
        For Each Value As Object In Values
            cmd.Parameters.AddWithValue("?", Value)
        Next
        cmd.ExecuteNonQuery()
    End Sub

    Private Sub ButtonDeleteTemplate_Click(sender As Object, e As EventArgs) Handles ButtonDeleteTemplate.Click
        Dim Name As String = ComboBoxTemplate.Text.Trim
        If Name = "" Then Exit Sub
        If MessageBox.Show("Do you want to delete the template?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Try
            Conn.Open()
            ' Uses the same delete as the save, removing the name row together with every part row
            ' of that template.
            RunTemplateSql("delete from AlnoLiaItemValues where (ItemName='DischargeTemplate' and ItemValue=?) or ItemName like ?", Name, "DischargeTemplate:" & Name & ":%")
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        Finally
            Conn.Close()
        End Try
        LoadTemplates()
        ComboBoxTemplate.Text = ""
    End Sub

    Private Sub ComboBoxTemplate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxTemplate.SelectedIndexChanged
        ' Copying the picked name into the ID box fires that box's TextChanged handler, which
        ' loads the template.
        TextBoxTemplateID.Text = ComboBoxTemplate.Text
    End Sub

    ''' <summary>Loads the named template's diagnosis, medicines and advice into the form.</summary>
    Private Sub TextBoxTemplateID_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTemplateID.TextChanged
        If TextBoxTemplateID.Text.Trim = "" Then Exit Sub
        SqlText = "select ItemName, ItemValue from AlnoLiaItemValues where ItemName like ?"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        ' Only the part rows are read. The pattern "DischargeTemplate:Fever:%" matches all three
        ' parts of "Fever".
        cmd.Parameters.AddWithValue("?", "DischargeTemplate:" & TextBoxTemplateID.Text.Trim & ":%")
        da.SelectCommand = cmd
        If ds.Tables("DischargeTemplateParts") IsNot Nothing Then ds.Tables("DischargeTemplateParts").Clear()
        da.Fill(ds, "DischargeTemplateParts")
        ' A name with no stored parts leaves the form untouched.
        If ds.Tables("DischargeTemplateParts").Rows.Count = 0 Then Exit Sub
        ' The diagnosis grid is cleared here, while the treatment and advice grids are cleared
        ' inside their own cases.
        DataGridViewDiagnosis.Rows.Clear()
        For Each Part As DataRow In ds.Tables("DischargeTemplateParts").Rows
            Dim Value As String = Part("ItemValue") & ""
            ' The segment after the last ":" picks the part. For example,
            ' "DischargeTemplate:Fever:Advice" gives "Advice".
            Select Case CStr(Part("ItemName")).Split(":").Last
                Case "Diagnosis"
                    RichTextBoxDiagnosis.Text = Value
                    ' Lines are split on line feed, as SetDiagnosisText joins them. "Fever#R50"
                    ' adds name Fever with code R50. Lines without "#" or with an empty name stay
                    ' in the text box but get no grid row.
                    For Each Line As String In Value.Split(vbLf)
                        If InStr(Line, "#") > 0 And Line.Split("#")(0) <> "" Then DataGridViewDiagnosis.Rows.Add("X", Line.Split("#")(0), Line.Split("#")(1))
                    Next
                Case "Treatment"
                    DataGridViewDoctorPrescription.Rows.Clear()
                    ' Treatment is read as "#"-separated entries of seven ";"-separated fields,
                    ' placed after the X and Edit columns. An entry with any other field count is
                    ' dropped.
                    For Each Medicine As String In Value.Split("#")
                        Dim Fields() As String = Medicine.Trim.Split(";")
                        If Fields.Length = 7 Then DataGridViewDoctorPrescription.Rows.Add("X", "Edit", Fields(0), Fields(1), Fields(2), Fields(3), Fields(4), Fields(5), Fields(6))
                    Next
                Case "Advice"
                    DataGridViewDoctorAdvice.Rows.Clear()
                    For Each Advice As String In Value.Split("#")
                        ' Advice entries are "#"-separated, and blank ones are skipped.
                        If Advice.Trim <> "" Then DataGridViewDoctorAdvice.Rows.Add("X", Advice.Trim)
                    Next
            End Select
        Next
    End Sub

    ''' <summary>Rewrites the saved discharge record of the track with what the form shows.</summary>
    Private Sub ButtonUpdate_Click(sender As Object, e As EventArgs) Handles ButtonUpdate.Click
        ' The check only asks whether the listing has rows. It does not check that the listing
        ' shows this track.
        If DataGridView1.Rows.Count = 0 Then
            MessageBox.Show("No discharge record of this track to update", belnelor)
            Exit Sub
        End If
        If MessageBox.Show("Do you want to update?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        SetDatagridvalue(DataGridViewDoctorAdvice)
        SetDatagridvalue(DataGridViewDoctorPrescription)
        Try
            Conn.Open()
            SqlText = "update PatientDischarge set DischargeTime=?, Diagnosis=?, Physician=?, Treatment=?, CaseSummary=?, OperationNote=?, Advice=?, Remarks=?, AdmitUnder=?, AdmitFor=?, Followup=?, MedicalOfficer=?, Admission_GCS=?, Admission_BP=?, Discharge_GCS=?, Discharge_BP=?, CTScanReport=?, MRIReport=?, EventTime=?, Department=? where TrackNumber=?"
            ' The values follow the order of the "?" marks in the statement. Each time is the date
            ' part of one picker plus the time of day of the other, so a date at midnight plus
            ' 14:30 gives 14:30 on that date.
            RunTemplateSql(SqlText, DateTimePickerPatientDischargeDate.Value.Date + DateTimePickerPatientDischargeTime.Value.TimeOfDay, RichTextBoxDiagnosis.Text, ComboBoxPhysician.Text, GetTreatmentList(), RichTextBoxCaseSummary.Text, RichTextBoxOperationNote.Text, GetAdviceList(), RichTextBoxRemarks.Text, ComboBoxAdmitUnder.Text, ComboBoxPatientAdmitFor.Text, ComboBoxNextFollowup.Text, ComboBoxMedicalOfficer.Text, TextBoxAdmission_GCS.Text, TextBoxAdmission_BP.Text, TextBoxDischarge_GCS.Text, TextBoxDischarge_BP.Text, RichTextBoxCTScanReport.Text, RichTextBoxMRIReport.Text, DateTimePickerEventDate.Value.Date + DateTimePickerEventTime.Value.TimeOfDay, ComboBoxDepartment.Text, TextBoxTrackNumber.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            ' On failure the success message and the listing reload are skipped.
            Exit Sub
        Finally
            Conn.Close()
        End Try
        MessageBox.Show("Updated", belnelor)
        ShowPatientDischargeRecords()
    End Sub

    Private Sub ButtonUpdatePatientInfo_Click(sender As Object, e As EventArgs) Handles ButtonUpdatePatientInfo.Click
        ' Nothing is updated without a patient ID, because it is the WHERE value.
        If TextBoxPatientId.Text = "" Then Exit Sub
        If MessageBox.Show("Do you want to update patient info?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Try
            Conn.Open()
            RunTemplateSql("Update Patient set PatientName=?, PatientAddressLine1=?, PatientCity=?, PatientPhone2=?, PatientSex=? where PatientID=?", TextBoxPatientName.Text, TextBoxPatientAddress.Text, TextBoxPatientCity.Text, TextBoxMobile.Text, ComboBoxSex.Text, TextBoxPatientId.Text)
            ' Shown inside the Try, so it appears only when the update did not throw.
            MessageBox.Show("Patient info updated.", belnelor)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        Finally
            Conn.Close()
        End Try
    End Sub

    ''' <summary>Lists the discharges between the two dates in DataGridView1.</summary>
    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        ' The range is half-open, from midnight of From up to, but not including, midnight after
        ' To. Picking the same day in both boxes lists that whole day.
        FillRecords("DischargeTime>=? and DischargeTime<?", DTPFrom.Value.Date, DTPTo.Value.Date.AddDays(1))
    End Sub

    ''' <summary>Finds discharges whose track number or patient name holds the search text.</summary>
    Private Sub ButtonSearch_Click(sender As Object, e As EventArgs) Handles ButtonSearch.Click
        ' The same text, wrapped in %, fills both markers. A record matches when its track number
        ' or its patient's name contains the text.
        FillRecords("(d.TrackNumber like ? or d.TrackNumber in (select TrackNumber from Registration r inner join Patient p on r.PatientID=p.PatientId where p.PatientName like ?))", "%" & TextBoxSearchValue.Text & "%", "%" & TextBoxSearchValue.Text & "%")
    End Sub

    Private Sub FillRecords(ByVal Condition As String, ByVal ParamArray Values() As Object)
        ' Advice and Department are aliased because each result column is written to the grid
        ' column of the same name below. Every selected column needs a matching grid column.
        SqlText = "select DischargeTime, TrackNumber, AdmissionTime, Diagnosis, Physician, Treatment, CaseSummary, OperationNote, Advice as Advice1, Remarks, EntryBy, AdmitUnder, AdmitFor, Followup, MedicalOfficer, Admission_GCS, Admission_BP, Discharge_GCS, Discharge_BP, CTScanReport, MRIReport, EventTime, Department as DepartmentName from PatientDischarge d where " & Condition & " order by DischargeTime"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        For Each Value As Object In Values
            cmd.Parameters.AddWithValue("?", Value)
        Next
        da.SelectCommand = cmd
        If ds.Tables("PatientDischargeList") IsNot Nothing Then ds.Tables("PatientDischargeList").Clear()
        da.Fill(ds, "PatientDischargeList")
        ' The grid is refilled from scratch, one row per record, in DischargeTime order.
        DataGridView1.Rows.Clear()
        For Each Row As DataRow In ds.Tables("PatientDischargeList").Rows
            Dim r As Integer = DataGridView1.Rows.Add()
            For Each Column As DataColumn In ds.Tables("PatientDischargeList").Columns
                DataGridView1(Column.ColumnName, r).Value = Row(Column)
            Next
        Next
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' Both sides are uppercased for a case-insensitive Like match, so "ab" becomes "*AB*". The
        ' filter uses the column last clicked, held in col. Like treats "?", "#" and "[" as
        ' pattern characters, so "#" matches any digit.
        Dim t As String = "*" + TextBoxSearchValue.Text.ToUpper + "*"
        Try
            For r As Integer = 0 To DataGridView1.Rows.Count - 1
                If DataGridView1.Rows(r).IsNewRow Then Continue For
                DataGridView1.Rows(r).Visible = (DataGridView1.Item(col, r).Value & "").ToString.ToUpper Like t
            Next
        Catch ex As ArgumentException
            ' An incomplete pattern, such as an unclosed "[", leaves the rows as they are until
            ' the text forms a valid pattern.
        End Try
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' A column-header click (row -1) is ignored, and a row-header click (column -1) keeps the
        ' earlier filter column.
        If e.RowIndex = -1 Then Exit Sub
        If e.ColumnIndex <> -1 Then col = e.ColumnIndex
    End Sub

    ''' <summary>Opening a listed record loads its track.</summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' Only a click in the TrackNumber column loads a record. Other cells just stay selectable.
        If e.RowIndex < 0 OrElse DataGridView1.Columns(e.ColumnIndex).Name <> "TrackNumber" Then Exit Sub
        TextBoxTrackNumber.Text = DataGridView1("TrackNumber", e.RowIndex).Value & ""
    End Sub

    Private Sub DataGridView1_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        ' A double click on the row header loads that row's track, whatever column is current.
        If e.RowIndex < 0 Then Exit Sub
        TextBoxTrackNumber.Text = DataGridView1("TrackNumber", e.RowIndex).Value & ""
    End Sub

    ''' <summary>Brings the latest case summary written for the same admission cause.</summary>
    Private Sub ButtonSearchCaseSummary_Click(sender As Object, e As EventArgs) Handles ButtonSearchCaseSummary.Click
        ' Takes the newest non-empty case summary from any discharge with the same AdmitFor text.
        ' The text is escaped by doubling its quotes.
        Dim Found As String = GetSingleData("PatientDischarge", "CaseSummary", "select top 1 CaseSummary from PatientDischarge where AdmitFor='" & Replace(ComboBoxPatientAdmitFor.Text, "'", "''") & "' and coalesce(CaseSummary,'')<>'' order by DischargeTime desc")
        If Found <> "" Then RichTextBoxCaseSummary.Text = Found
    End Sub

    Private Sub ButtonSearchOperationNote_Click(sender As Object, e As EventArgs) Handles ButtonSearchOperationNote.Click
        ' Same lookup as for the case summary, but for the operation note.
        Dim Found As String = GetSingleData("PatientDischarge", "OperationNote", "select top 1 OperationNote from PatientDischarge where AdmitFor='" & Replace(ComboBoxPatientAdmitFor.Text, "'", "''") & "' and coalesce(OperationNote,'')<>'' order by DischargeTime desc")
        If Found <> "" Then RichTextBoxOperationNote.Text = Found
    End Sub

    ''' <summary>Shows a discharge report of the saved records chosen by Condition, with the patient's details.</summary>
    Private Sub PrintDischarge(ByVal ReportFile As String, ByVal Condition As String, ByVal ParamArray Values() As Object)
        ' Left joins keep discharge rows that have no registration or patient match, so those rows
        ' print with empty patient fields. Condition is placed in the WHERE clause, and its
        ' markers take Values in order.
        SqlText = "select d.*, p.PatientId, p.PatientName, p.PatientAddressLine1, p.PatientCity, p.PatientSex, p.PatientPhone2, r.PatientTrackAge, r.Ward, r.Bed, r.Cabin from PatientDischarge d left outer join Registration r on d.TrackNumber=r.TrackNumber left outer join Patient p on r.PatientID=p.PatientId where " & Condition & " order by d.DischargeTime"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        For Each Value As Object In Values
            cmd.Parameters.AddWithValue("?", Value)
        Next
        da.SelectCommand = cmd
        If ds.Tables("PatientDischargeReport") IsNot Nothing Then ds.Tables("PatientDischargeReport").Clear()
        da.Fill(ds, "PatientDischargeReport")
        ' No report is opened when nothing matched. A message is shown instead.
        If ds.Tables("PatientDischargeReport").Rows.Count = 0 Then
            MessageBox.Show("No discharge record found", belnelor)
            Exit Sub
        End If
        Try
            Dim Rpt As New ReportDocument
            ' Reports are read from the Reports folder under ResourcePath, by file name plus
            ' ".rpt".
            Rpt.Load(ResourcePath & "\Reports\" & ReportFile & ".rpt")
            Rpt.SetDataSource(ds.Tables("PatientDischargeReport").Copy)
            ' The report file must define these three parameters. Any error from loading the file
            ' or setting values is caught and shown below.
            Rpt.SetParameterValue("CompanyTitle", companyTitle)
            Rpt.SetParameterValue("UserName", UserName)
            Rpt.SetParameterValue("PadPrint", CheckBoxPadPrint.Checked)
            Dim RptShow As New Report
            RptShow.CrystalReportViewer1.ReportSource = Rpt
            RptShow.MdiParent = Me.MdiParent
            RptShow.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ButtonPrint_Click(sender As Object, e As EventArgs) Handles ButtonPrint.Click
        ' The print button and the discharge form button open the same report for the current
        ' track.
        PrintDischarge("CrystalReportPMSPatientDischarge", "d.TrackNumber=?", TextBoxTrackNumber.Text)
    End Sub

    Private Sub ButtonDischargeForm_Click(sender As Object, e As EventArgs) Handles ButtonDischargeForm.Click
        PrintDischarge("CrystalReportPMSPatientDischarge", "d.TrackNumber=?", TextBoxTrackNumber.Text)
    End Sub

    Private Sub ButtonDischargeCertificate_Click(sender As Object, e As EventArgs) Handles ButtonDischargeCertificate.Click
        ' Uses the certificate report layout, chosen by the same track number.
        PrintDischarge("CrystalReportPMSPatientDischargeCertificate2", "d.TrackNumber=?", TextBoxTrackNumber.Text)
    End Sub

    Private Sub ButtonDischargeRecord_Click(sender As Object, e As EventArgs) Handles ButtonDischargeRecord.Click
        ' The same half-open date range as the listing, with the d. prefix, because the joined
        ' tables make the bare name ambiguous.
        PrintDischarge("CrystalReportPMSPatientDischargeRecord", "d.DischargeTime>=? and d.DischargeTime<?", DTPFrom.Value.Date, DTPTo.Value.Date.AddDays(1))
    End Sub
End Class
