Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_TestReportGenerate3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Built on the first click of the symbol button. WithEvents lets SymbolMenu_ItemClicked
    ''' receive the chosen item.
    ''' </summary>
    Dim WithEvents SymbolMenu As New ContextMenuStrip

    ''' <summary>Once shown, department changes and the refresh button keep the pending list.</summary>
    Private Sub PMS_TestReportGenerate3_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' formStatus is set to 1 before the first pending-list load. Focus then goes to the track
        ' number so entry can start at once.
        formStatus = 1
        getReportPendingList()
        TextBoxTrackNumber.Focus()
    End Sub

    Private Sub PMS_TestReportGenerate3_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Stops Timer1 when the form closes, so it raises no further ticks.
        Timer1.Stop()
    End Sub

    Private Sub PMS_TestReportGenerate3_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' The form's data set is released together with the form.
        dsTestReportGenerate.Dispose()
        rtb.Dispose()
    End Sub

    Private Sub TextBoxTrackNumber_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxTrackNumber.KeyDown
        ' Enter moves on from the track number to the report combo, the next field to fill.
        If e.KeyCode = Keys.Enter Then ComboBoxReportName.Focus()
    End Sub

    ''' <summary>The patient's blood group, which the Word report fills in.</summary>
    Private Sub TextBoxPatientId_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPatientId.TextChanged
        ' Runs on every text change, so each partial id typed is also looked up. The id is passed
        ' as the value of the query's single ? parameter.
        ComboBoxPatientBloodGroup.Text = GetSingleData("Patient", "PatientBloodGroup", "select PatientBloodGroup from Patient where PatientId=?", TextBoxPatientId.Text)
    End Sub

    ''' <summary>Lists the tracks registered between the two dates; the one picked is opened.</summary>
    Private Sub ButtonSearch_Click(sender As Object, e As EventArgs) Handles ButtonSearch.Click
        Dim fGeneralSearch As New FormGeneralSearch()
        ' Cleared before the search opens, so a value left by an earlier search is not mistaken
        ' for a new pick.
        gSearchValue = ""
        fGeneralSearch.Text = "Track Search"
        ' The upper bound is the To date plus one day with a strict less-than, so the whole last
        ' day is included. For example, From 1 Mar and To 3 Mar give TrackDate >= 1 Mar 00:00 and
        ' < 4 Mar 00:00. Only tracks with at least one RegistrationItems row of JobType 'T' are
        ' listed. The left join keeps tracks whose patient row is missing.
        fGeneralSearch.PassQuery("select r.TrackNumber, r.PatientID, p.PatientName, r.TrackDate from Registration r left join Patient p on p.PatientId = r.PatientID where r.TrackDate >= ? and r.TrackDate < ? and r.TrackNumber in (select TrackNumber from RegistrationItems where JobType='T') order by r.TrackNumber", DateTimePickerDateFrom.Value.Date, DateTimePickerDateTo.Value.Date.AddDays(1))
        ' The picked value is split on '#' and its first part becomes the track number. An empty
        ' value leaves the track number as it was.
        If gSearchValue <> "" Then TextBoxTrackNumber.Text = gSearchValue.Split("#")(0)
        gSearchValue = ""
    End Sub

    Private Sub ButtonClearAllResults_Click(sender As Object, e As EventArgs) Handles ButtonClearAllResults.Click
        ' Blanks only the EstimatedValue column; with no rows the loop does not run. Each
        ' assignment raises CellValueChanged, and since an empty value is not numeric, any red
        ' highlight is removed.
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Item("EstimatedValue", i).Value = ""
        Next
    End Sub

#Region "Rich text editing"
    Private Sub RichTextBox_GotFocus(sender As Object, e As EventArgs) Handles RichTextBoxClinicalHistory.GotFocus, RichTextBoxComments.GotFocus, RichTextBoxDose1.GotFocus, RichTextBoxFindings.GotFocus, RichTextBoxStudyName1.GotFocus
        ' rtb remembers which of these five editors last had focus. The style, size and symbol
        ' commands all act on that box.
        rtb = CType(sender, RichTextBox)
    End Sub

    Private Sub SetSelectionStyle(ByVal Style As FontStyle)
        ' SelectionFont is Nothing when the selection mixes fonts, so the box's own font is used
        ' instead.
        Dim Current As Font = If(rtb.SelectionFont, rtb.Font)
        ' Bold, italic and underline toggle through Xor: Bold|Italic with Bold gives Italic alone.
        ' Regular is zero, so Xor would change nothing; it therefore replaces every style instead.
        rtb.SelectionFont = New Font(Current, If(Style = FontStyle.Regular, Style, Current.Style Xor Style))
    End Sub

    Private Sub ButtonBold_Click(sender As Object, e As EventArgs) Handles ButtonBold.Click
        SetSelectionStyle(FontStyle.Bold)
    End Sub

    Private Sub ButtonItalic_Click(sender As Object, e As EventArgs) Handles ButtonItalic.Click
        SetSelectionStyle(FontStyle.Italic)
    End Sub

    Private Sub ButtonUnderLine_Click(sender As Object, e As EventArgs) Handles ButtonUnderLine.Click
        SetSelectionStyle(FontStyle.Underline)
    End Sub

    Private Sub ButtonRegular_Click(sender As Object, e As EventArgs) Handles ButtonRegular.Click
        SetSelectionStyle(FontStyle.Regular)
    End Sub

    Private Sub SetSelectionSize(ByVal Change As Single)
        Dim Current As Font = If(rtb.SelectionFont, rtb.Font)
        ' A change that would bring the size below 1 is ignored. At size 1, minus would give 0, so
        ' the size stays at 1.
        If Current.Size + Change < 1 Then Exit Sub
        rtb.SelectionFont = New Font(Current.FontFamily, Current.Size + Change, Current.Style)
    End Sub

    Private Sub ButtonFontSizePlus_Click(sender As Object, e As EventArgs) Handles ButtonFontSizePlus.Click
        SetSelectionSize(1)
    End Sub

    Private Sub ButtonFontSizeMinus_Click(sender As Object, e As EventArgs) Handles ButtonFontSizeMinus.Click
        SetSelectionSize(-1)
    End Sub

    ''' <summary>Offers the signs lab reports use; the one picked goes in at the cursor.</summary>
    Private Sub ButtonSymbol_Click(sender As Object, e As EventArgs) Handles ButtonSymbol.Click
        ' Items are added only once, so repeated clicks do not duplicate the list.
        If SymbolMenu.Items.Count = 0 Then
            For Each Symbol As String In {"±", "µ", "°", "×", "÷", "≤", "≥", "↑", "↓", "α", "β", "γ", "½", "²", "³"}
                SymbolMenu.Items.Add(Symbol)
            Next
        End If
        ' The menu opens just below the button's bottom edge.
        SymbolMenu.Show(ButtonSymbol, 0, ButtonSymbol.Height)
    End Sub

    Private Sub SymbolMenu_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles SymbolMenu.ItemClicked
        ' Replaces the current selection in rtb, or inserts at the caret when nothing is selected.
        rtb.SelectedText = e.ClickedItem.Text
    End Sub

    ''' <summary>The predefined values of a field, put into its box.</summary>
    Private Sub ShowPredefinedValues(ByVal Box As RichTextBox, ByVal Field As String, ByVal FieldNo As Integer)
        ' Index 0 counts as no report, just like -1.
        If Not ComboBoxReportName.SelectedIndex > 0 Then
            MessageBox.Show("Select Report", belnelor)
            Exit Sub
        End If
        Dim fPredefinedFields As New PMS_TestReportPredefinedValues()
        ' The dialog receives the target box, its field number and the report name. ShowDialog
        ' below blocks until it closes.
        fPredefinedFields.passRichTextBox(Box, FieldNo, ComboBoxReportName.Text, False)
        fPredefinedFields.LabelPredefinedField.Text = Field
        fPredefinedFields.LabelTitle.Text = Field
        fPredefinedFields.BringToFront()
        fPredefinedFields.ShowDialog()
    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        ShowPredefinedValues(RichTextBoxClinicalHistory, "Clinical History", 3)
    End Sub

    Private Sub LabelComments_Click(sender As Object, e As EventArgs) Handles LabelComments.Click
        ShowPredefinedValues(RichTextBoxComments, "Comments", 4)
    End Sub

    Private Sub LabelDose1_Click(sender As Object, e As EventArgs) Handles LabelDose1.Click
        ShowPredefinedValues(RichTextBoxDose1, "Dose", 5)
    End Sub

    Private Sub LabelFindings_Click(sender As Object, e As EventArgs) Handles LabelFindings.Click
        ' Each label opens the predefined values of its own box under its own field number.
        ShowPredefinedValues(RichTextBoxFindings, "Findings", 1)
    End Sub

    Private Sub LabelStudyName1_Click(sender As Object, e As EventArgs) Handles LabelStudyName1.Click
        ShowPredefinedValues(RichTextBoxStudyName1, "Study Name", 6)
    End Sub

    Private Sub ButtonReportFooters_Click(sender As Object, e As EventArgs) Handles ButtonReportFooters.Click
        ShowPredefinedValues(RichTextBoxReportFooter, "Footer", 7)
        ' Runs after the modal footer dialog has closed, so the footer combo is refilled with what
        ' the dialog left.
        PopulatePMS_GeneratedReport_Footer(ComboBoxGeneratedReportFooter)
    End Sub

    ''' <summary>A footer cleared from the combo leaves the report without one.</summary>
    Private Sub ComboBoxGeneratedReportFooter_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxGeneratedReportFooter.TextChanged
        ' Only an empty text acts; any other text leaves the footer box and ReportFooterCode
        ' unchanged.
        If ComboBoxGeneratedReportFooter.Text = "" Then
            RichTextBoxReportFooter.Clear()
            ReportFooterCode = ""
        End If
    End Sub
#End Region

    Private Sub CheckBoxCulture_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxCulture.CheckedChanged
        GroupBoxCulture.Visible = CheckBoxCulture.Checked
        ' Brought to the front only when shown, so it lies over any controls it overlaps.
        If CheckBoxCulture.Checked Then GroupBoxCulture.BringToFront()
    End Sub

    ''' <summary>Only a doctor of the list may be named as referrer.</summary>
    Private Sub ComboBoxRefferedBy_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxRefferedBy.LostFocus
        ' FindStringExact ignores case. Text that matches no item is cleared, while an empty text
        ' is allowed.
        If ComboBoxRefferedBy.Text <> "" AndAlso ComboBoxRefferedBy.FindStringExact(ComboBoxRefferedBy.Text) < 0 Then ComboBoxRefferedBy.Text = ""
    End Sub

    Private Sub ButtonDoctors_Click(sender As Object, e As EventArgs) Handles ButtonDoctors.Click
        Dim fDoctors As New PMS_Doctors
        fDoctors.ShowDialog()
        ' The union adds a row with code '-' and an empty reference, giving the list a blank
        ' choice.
        SqlText = "select '-' as DOCTOR_CODE, '' as Reference union select DOCTOR_CODE, DOCTOR_NAME + ' (' + DOCTOR_STATUS + ')' as Reference from DoctorSetup"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' The table is cleared before filling, so rows are not doubled each time the doctors
        ' dialog returns.
        If dsTestReportGenerate.Tables("DoctorReferenceGR") IsNot Nothing Then dsTestReportGenerate.Tables("DoctorReferenceGR").Clear()
        da.Fill(dsTestReportGenerate, "DoctorReferenceGR")
        ' Refilling the combo resets its text, so the referrer shown before is saved here and put
        ' back after.
        Dim Referrer As String = ComboBoxRefferedBy.Text
        PopulateComboV2(ComboBoxRefferedBy, dsTestReportGenerate.Tables("DoctorReferenceGR"), "Reference", "DOCTOR_CODE")
        ComboBoxRefferedBy.Text = Referrer
    End Sub

#Region "Track images"
    Private Sub ButtonAddPathologyImage_Click(sender As Object, e As EventArgs) Handles ButtonAddPathologyImage.Click
        ' An empty patient id is taken to mean no track is loaded.
        If TextBoxPatientId.Text = "" Then
            MessageBox.Show("Provide Proper Track Number")
            TextBoxTrackNumber.Focus()
            Exit Sub
        End If
        Dim ImagePaint As New ImagePaint
        ' The image form gets the track, the image combo and the report name, and starts with no
        ' image. Show does not block, so the line after it runs while the image form is still
        ' open.
        ImagePaint.PassTrackValues(TextBoxTrackNumber.Text, ComboBoxTrackTestImages, ComboBoxReportName.Text)
        ImagePaint.SetImage(Nothing)
        ImagePaint.Text = "Add Track Test Image"
        ImagePaint.MdiParent = Me.MdiParent
        ImagePaint.Show()
        combostatus = False
    End Sub

    Private Sub ButtonDeleteTrackImage_Click(sender As Object, e As EventArgs) Handles ButtonDeleteTrackImage.Click
        If TextBoxPatientId.Text = "" Or ComboBoxTrackTestImages.Text = "" Then
            MessageBox.Show("Select the image", belnelor)
            Exit Sub
        End If
        ' Answering No leaves the image in place.
        If MessageBox.Show("Do you want to delete the image?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Try
            ' OleDb binds ? placeholders by position, not by name. The three AddWithValue calls
            ' must stay in the order TrackNumber, ImageName, ReportName.
            cmd = New OleDbCommand("delete from TrackImages where TrackNumber=? and ImageName=? and ReportName=?", Conn)
            cmd.Parameters.AddWithValue("@TrackNumber", TextBoxTrackNumber.Text)
            cmd.Parameters.AddWithValue("@ImageName", ComboBoxTrackTestImages.Text)
            cmd.Parameters.AddWithValue("@ReportName", ComboBoxReportName.Text)
            Conn.Open()
            cmdresults = cmd.ExecuteNonQuery()
            Conn.Close()
            ' The picture is cleared and the image list reloaded, so the deleted image is no
            ' longer offered.
            PictureBoxPathologyTest.Image = Nothing
            getTrackReportImageList()
        Catch ex As Exception
            ' Closes a connection left open by the failure, so the next Conn.Open does not fail on
            ' an already open connection.
            If Conn.State = ConnectionState.Open Then Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
#End Region

#Region "Result entry"
    ''' <summary>A result outside the test's limits is shown red.</summary>
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' Ignores the header row (index -1) and every column but EstimatedValue.
        If e.RowIndex < 0 OrElse DataGridView1.Columns(e.ColumnIndex).Name <> "EstimatedValue" Then Exit Sub
        Dim Row As DataGridViewRow = DataGridView1.Rows(e.RowIndex)
        ' Appending "" turns Nothing or DBNull into an empty string before the numeric tests.
        Dim Value As String = Row.Cells("EstimatedValue").Value & ""
        Dim Min As String = Row.Cells("TestMinValue").Value & "", Max As String = Row.Cells("TestMaxValue").Value & ""
        ' A bound is used only if it is numeric; a blank bound is not checked. For example, with
        ' Min 4 and Max 10, a value of 12 is red. A value of "Positive" is not numeric and keeps
        ' its normal look.
        Dim Outside As Boolean = IsNumeric(Value) AndAlso ((IsNumeric(Min) AndAlso Val(Value) < Val(Min)) OrElse (IsNumeric(Max) AndAlso Val(Value) > Val(Max)))
        ' Color.Empty and a Nothing font return the cell to the grid's inherited style.
        Row.Cells("EstimatedValue").Style.ForeColor = If(Outside, Color.Red, Color.Empty)
        Row.Cells("EstimatedValue").Style.Font = If(Outside, New Font(DataGridView1.Font, FontStyle.Bold), Nothing)
    End Sub

    ''' <summary>
    ''' Editing a result opens the list of the test's common results (ListCommonTestResults) over
    ''' the cell; editing the remarks opens the remark list.
    ''' </summary>
    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        Dim Column As String = DataGridView1.Columns(DataGridView1.CurrentCell.ColumnIndex).Name
        ' Remembers the row, so the value can be written back after focus has left the grid.
        DatagridTestResultRow = DataGridView1.CurrentCell.RowIndex
        Dim Cell As Rectangle = DataGridView1.GetCellDisplayRectangle(DataGridView1.CurrentCell.ColumnIndex, DatagridTestResultRow, False)
        If Column = "EstimatedValue" Then
            ComboBoxTestResults.Items.Clear()
            ' Single quotes in the test name are doubled so the Select filter stays valid. For
            ' example, Gram's becomes Gram''s.
            For Each Result As DataRow In ds.Tables("ListCommonTestResults").Select("TestTitle='" & (DataGridView1("TestName", DatagridTestResultRow).Value & "").Replace("'", "''") & "'")
                ComboBoxTestResults.Items.Add(Result("TestResult") & "")
            Next
            ' With no common results the combo stays hidden and the cell is edited as usual.
            If ComboBoxTestResults.Items.Count = 0 Then Exit Sub
            ComboBoxTestResults.Text = DataGridView1.CurrentCell.Value & ""
            ' The cell rectangle is relative to the grid, so the grid's Left and Top are added.
            ' The combo covers the cell, while the remark list below opens under it at
            ' Cell.Bottom.
            ComboBoxTestResults.Location = New Point(DataGridView1.Left + Cell.X, DataGridView1.Top + Cell.Y)
            ComboBoxTestResults.Visible = True
            ComboBoxTestResults.BringToFront()
            ComboBoxTestResults.Focus()
        ElseIf Column = "Remarks" Then
            ListBoxRemarks.Location = New Point(DataGridView1.Left + Cell.X, DataGridView1.Top + Cell.Bottom)
            ListBoxRemarks.Visible = True
            ListBoxRemarks.BringToFront()
        End If
    End Sub

    Private Sub PutTestResult()
        ' Writes only while the combo is visible. After Escape has hidden it, or Enter has already
        ' written, the LostFocus call that follows writes nothing. The row check skips rows that
        ' no longer exist.
        If ComboBoxTestResults.Visible AndAlso DatagridTestResultRow < DataGridView1.Rows.Count Then
            ' The grid's edit is ended first, so the open editor does not overwrite the value set
            ' next.
            DataGridView1.EndEdit()
            DataGridView1("EstimatedValue", DatagridTestResultRow).Value = ComboBoxTestResults.Text
        End If
        ComboBoxTestResults.Visible = False
    End Sub

    Private Sub ComboBoxTestResults_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBoxTestResults.KeyDown
        If e.KeyCode = Keys.Enter Then
            PutTestResult()
            ' Moves to the same column in the next row. On the last row the current cell stays
            ' where it is.
            If DatagridTestResultRow + 1 < DataGridView1.Rows.Count Then DataGridView1.CurrentCell = DataGridView1("EstimatedValue", DatagridTestResultRow + 1)
            DataGridView1.Focus()
        ElseIf e.KeyCode = Keys.Escape Then
            ComboBoxTestResults.Visible = False
            DataGridView1.Focus()
        End If
    End Sub

    Private Sub ComboBoxTestResults_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxTestResults.KeyPress
        ' Enter and Escape are taken by KeyDown; they add nothing to the text.
        If e.KeyChar = ChrW(Keys.Enter) Or e.KeyChar = ChrW(Keys.Escape) Then e.Handled = True
    End Sub

    Private Sub ComboBoxTestResults_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxTestResults.LostFocus
        PutTestResult()
    End Sub

    Private Sub ComboBoxTestComments_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxTestComments.LostFocus
        If ComboBoxTestComments.Visible AndAlso DatagridTestResultRow < DataGridView1.Rows.Count Then
            ' The text goes to the Remarks cell of the remembered row, and only while the combo is
            ' visible.
            DataGridView1("Remarks", DatagridTestResultRow).Value = ComboBoxTestComments.Text
        End If
        ComboBoxTestComments.Visible = False
    End Sub

    Private Sub ListBoxRemarks_LostFocus(sender As Object, e As EventArgs) Handles ListBoxRemarks.LostFocus
        ' With no item selected, losing focus just hides the list.
        If ListBoxRemarks.SelectedIndex >= 0 AndAlso DatagridTestResultRow < DataGridView1.Rows.Count Then
            DataGridView1.EndEdit()
            DataGridView1("Remarks", DatagridTestResultRow).Value = ListBoxRemarks.SelectedItem.ToString
        End If
        ListBoxRemarks.Visible = False
    End Sub

    ''' <summary>The lists over a cell would stand over another row once the grid moves.</summary>
    Private Sub DataGridView1_Scroll(sender As Object, e As ScrollEventArgs) Handles DataGridView1.Scroll
        ' The lists are hidden without writing back. Because PutTestResult and
        ' ComboBoxTestComments_LostFocus check Visible, a later focus loss writes nothing either.
        ComboBoxTestResults.Visible = False
        ComboBoxTestComments.Visible = False
        ListBoxRemarks.Visible = False
    End Sub

    Private Sub DataGridView1_Sorted(sender As Object, e As EventArgs) Handles DataGridView1.Sorted
        ' After sorting, DatagridTestResultRow may point at another test, so the lists are closed
        ' the same way.
        ComboBoxTestResults.Visible = False
        ComboBoxTestComments.Visible = False
        ListBoxRemarks.Visible = False
    End Sub
#End Region

#Region "Dates"
    ''' <summary>The date and time pickers of one moment keep the same value.</summary>
    Private Sub DateTimePickerReportDate_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerReportDate.ValueChanged
        ' The If stops the two handlers from calling each other forever. For example, date picker
        ' 5 Mar 10:30 and time picker 4 Mar 14:00: the time becomes 5 Mar 14:00. Its handler then
        ' sets the date picker to 5 Mar 14:00, and this check finds the dates equal and stops.
        If DateTimePickerReportTime.Value.Date <> DateTimePickerReportDate.Value.Date Then DateTimePickerReportTime.Value = DateTimePickerReportDate.Value.Date + DateTimePickerReportTime.Value.TimeOfDay
    End Sub

    Private Sub DateTimePickerReportTime_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerReportTime.ValueChanged
        ' The date picker keeps its date and takes the new time of day. Its own handler then finds
        ' the dates already equal.
        If DateTimePickerReportDate.Value.TimeOfDay <> DateTimePickerReportTime.Value.TimeOfDay Then DateTimePickerReportDate.Value = DateTimePickerReportDate.Value.Date + DateTimePickerReportTime.Value.TimeOfDay
    End Sub

    Private Sub DateTimePickerAppointmentDate_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerAppointmentDate.ValueChanged
        ' Same pairing as the report pickers; the appointment time takes the new date and keeps
        ' its own time of day.
        If DateTimePickerAppointmentTime.Value.Date <> DateTimePickerAppointmentDate.Value.Date Then DateTimePickerAppointmentTime.Value = DateTimePickerAppointmentDate.Value.Date + DateTimePickerAppointmentTime.Value.TimeOfDay
    End Sub

    Private Sub DateTimePickerAppointmentTime_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerAppointmentTime.ValueChanged
        ' The appointment date keeps its date and takes the new time, which ends the exchange
        ' between the two handlers.
        If DateTimePickerAppointmentDate.Value.TimeOfDay <> DateTimePickerAppointmentTime.Value.TimeOfDay Then DateTimePickerAppointmentDate.Value = DateTimePickerAppointmentDate.Value.Date + DateTimePickerAppointmentTime.Value.TimeOfDay
    End Sub
#End Region
End Class
