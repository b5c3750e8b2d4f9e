Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' What belongs to the doctor in TextBoxCode: off days (PatientServiceOffDays, service type 'C' as
''' the appointment forms read them), report fees (DoctorReportFee), prescription templates
''' (AlnoLiaItemValues), prescription pad images (DoctorSetup) and the diagnostic report footer.
''' </summary>
Partial Public Class PMS_Doctors
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the same Load event as PMS_Doctors_Load. Each combo is bound to a separate Copy of
    ''' its table rather than to the table filled under that name.
    ''' </summary>
    Private Sub PMS_Doctors_LoadLists(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The union adds an empty name, so the combo can be left blank to mean no report or no
        ' footer.
        PopulateComboV2(ComboBoxReportName, FillWith("DoctorReportNames", "select '' as Name union select Name from TestReports").Copy, "Name", "Name")
        PopulateComboV2(ComboBoxDiagnosticReportFooter, FillWith("DoctorReportFooters", "select '' as Title union select Title from GeneratedReportPredefinedValue where PredefinedField='Footer'").Copy, "Title", "Title")
    End Sub

    ''' <summary>A code brings the doctor's off days, report fees, templates and pad images.</summary>
    Private Sub TextBoxCode_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCode.TextChanged
        ' The grids are cleared and refilled on every change of the code, so typing a code runs
        ' these queries for each partial code. A code with no data leaves the grids empty.
        DataGridView2.Rows.Clear()
        ' Lists this doctor's off days of service type 'C', in date order.
        For Each Row As DataRow In FillWith("DoctorOffDays", "select OffDayDate, OffDayReason from PatientServiceOffDays where ServiceType='C' and ServiceCode=? order by OffDayDate", TextBoxCode.Text).Rows
            DataGridView2.Rows.Add(Row("OffDayDate"), Row("OffDayReason"))
        Next
        DataGridView3.Rows.Clear()
        For Each Row As DataRow In FillWith("DoctorReportFees", "select ReportName, ReportFee from DoctorReportFee where DoctorCode=? order by ReportName", TextBoxCode.Text).Rows
            DataGridView3.Rows.Add(Row("ReportName"), Row("ReportFee"))
        Next
        DataGridViewPrescriptionTemplates.Rows.Clear()
        ' Every template is listed. Selected counts the doctor's own rows with the same value,
        ' whose ItemName is "PrescriptionTemplate#" plus the code; code 105, for example, matches
        ' "PrescriptionTemplate#105". That ItemName is the only parameter and fills the subquery's
        ' placeholder.
        For Each Row As DataRow In FillWith("DoctorTemplates", "select ItemValue, (select count(*) from AlnoLiaItemValues d where d.ItemName=? and d.ItemValue=t.ItemValue) as Selected from AlnoLiaItemValues t where t.ItemName='PrescriptionTemplate' order by ItemValue", "PrescriptionTemplate#" & TextBoxCode.Text).Rows
            ' A count above zero ticks the selection column.
            DataGridViewPrescriptionTemplates.Rows.Add(Row("Selected") > 0, Row("ItemValue"))
        Next
        Dim Images As DataTable = FillWith("DoctorPadImages", "select DoctorPrescriptionHeader, DoctorPrescriptionFooter from DoctorSetup where DOCTOR_CODE=?", TextBoxCode.Text)
        ' Both pictures are cleared first, so a doctor without images, or an unknown code, does
        ' not keep the previous doctor's pictures.
        PictureBoxHeaderImage.Image = Nothing : PictureBoxFooterImage.Image = Nothing
        If Images.Rows.Count > 0 Then
            ' A NULL column leaves its picture empty.
            If Not IsDBNull(Images.Rows(0)(0)) Then PictureBoxHeaderImage.Image = ConvertBytesToImage(Images.Rows(0)(0))
            If Not IsDBNull(Images.Rows(0)(1)) Then PictureBoxFooterImage.Image = ConvertBytesToImage(Images.Rows(0)(1))
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the code is not blank and DoctorSetup already has a row with it. The
    ''' off-day, fee, template and image handlers check it first, so none of them writes rows for a
    ''' code that was never saved.
    ''' </summary>
    Private Function DoctorSaved() As Boolean
        If TextBoxCode.Text.Trim = "" OrElse NoRecordExists("DoctorSetup", "DOCTOR_CODE", TextBoxCode.Text, "", "") Then
            MessageBox.Show("Save the doctor first", belnelor)
            Return False
        End If
        Return True
    End Function

    ''' <summary>Adds the off day, or changes its reason when the date is set already.</summary>
    Private Sub ButtonAddHolyday_Click(sender As Object, e As EventArgs) Handles ButtonAddHolyday.Click
        If Not DoctorSaved() Then Exit Sub
        Try
            Conn.Open()
            ' Deleting and then inserting the same doctor and date works as an upsert, so a date
            ' keeps at most one reason. Both statements use Value.Date, so the time of day never
            ' keeps the delete from matching a stored date.
            ExecuteWith("delete from PatientServiceOffDays where ServiceType='C' and ServiceCode=? and OffDayDate=?", TextBoxCode.Text, DateTimePickerOffDayDate.Value.Date)
            ExecuteWith("insert into PatientServiceOffDays (OffDayReason, ServiceCode, OffDayDate, ServiceType) values (?,?,?,'C')", TextBoxOffDayReason.Text, TextBoxCode.Text, DateTimePickerOffDayDate.Value.Date)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        Finally
            ' Finally closes the connection on success and on failure alike.
            Conn.Close()
        End Try
        ' Calling the TextChanged handler directly reloads all the grids, which shows the new off
        ' day in date order.
        TextBoxCode_TextChanged(TextBoxCode, EventArgs.Empty)
    End Sub

    ''' <summary>A deleted off-day row is removed from the doctor's off days.</summary>
    Private Sub DataGridView2_UserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs) Handles DataGridView2.UserDeletingRow
        If MessageBox.Show("Do you want to delete the off day?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            ' Cancelling stops the grid from removing the row, so grid and table stay the same.
            e.Cancel = True
            Exit Sub
        End If
        Try
            Conn.Open()
            ' The date is truncated the same way the add stores it, so the delete matches that
            ' day's record.
            ExecuteWith("delete from PatientServiceOffDays where ServiceType='C' and ServiceCode=? and OffDayDate=?", TextBoxCode.Text, CDate(e.Row.Cells("OffDayDate").Value).Date)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            ' After a database error the row stays in the grid, so grid and table stay in step.
            e.Cancel = True
        Finally
            Conn.Close()
        End Try
    End Sub

    ''' <summary>Sets the doctor's fee for the chosen report.</summary>
    Private Sub ButtonAddEditDoctorReportFee_Click(sender As Object, e As EventArgs) Handles ButtonAddEditDoctorReportFee.Click
        If Not DoctorSaved() Then Exit Sub
        If ComboBoxReportName.Text.Trim = "" Then
            MessageBox.Show("Select the report", belnelor)
            Exit Sub
        End If
        Try
            Conn.Open()
            ' Delete and then insert leave at most one fee row per doctor and report. Val after
            ' removing commas turns "1,200" into 1200 and non-numeric text into 0.
            ExecuteWith("delete from DoctorReportFee where DoctorCode=? and ReportName=?", TextBoxCode.Text, ComboBoxReportName.Text)
            ExecuteWith("insert into DoctorReportFee (DoctorCode, ReportName, ReportFee, EntryBy) values (?,?,?,?)", TextBoxCode.Text, ComboBoxReportName.Text, Val(TextBoxReportFee.Text.Replace(",", "")), UserName)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        Finally
            Conn.Close()
        End Try
        ' Reloads the grids so the fee table shows the new value.
        TextBoxCode_TextChanged(TextBoxCode, EventArgs.Empty)
    End Sub

    ''' <summary>Keeps the ticked prescription templates as the doctor's list.</summary>
    Private Sub ButtonUpdateTemplateList_Click(sender As Object, e As EventArgs) Handles ButtonUpdateTemplateList.Click
        If Not DoctorSaved() Then Exit Sub
        ' Commits a check box still being edited; otherwise its latest tick would not yet be in
        ' the cell's Value.
        DataGridViewPrescriptionTemplates.EndEdit()
        Try
            Conn.Open()
            ' The doctor's whole list is deleted and rebuilt from the ticks, so templates that
            ' were unticked drop out.
            ExecuteWith("delete from AlnoLiaItemValues where ItemName=?", "PrescriptionTemplate#" & TextBoxCode.Text)
            For Each Row As DataGridViewRow In DataGridViewPrescriptionTemplates.Rows
                ' Empty cells count as unticked. Appending "" to the TemplateID value turns
                ' Nothing into "" before the insert.
                If Row.Cells("IsSelected").Value IsNot Nothing AndAlso CBool(Row.Cells("IsSelected").Value) Then ExecuteWith("insert into AlnoLiaItemValues (ItemName, ItemValue, ItemActive) values (?,?,1)", "PrescriptionTemplate#" & TextBoxCode.Text, Row.Cells("TemplateID").Value & "")
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            ' Finally still runs after this Exit Sub, so the connection closes, but the success
            ' message is skipped.
            Exit Sub
        Finally
            Conn.Close()
        End Try
        MessageBox.Show("Template list updated.", belnelor)
    End Sub

    ''' <summary>Writes a pad image (or none) into the doctor's row.</summary>
    Private Sub SavePadImage(ByVal Column As String, ByVal Picture As PictureBox, ByVal Img As Image)
        ' Column is placed into the SQL text itself. The callers pass only the two fixed pad-image
        ' column names.
        If Not DoctorSaved() Then Exit Sub
        Try
            Conn.Open()
            ' Nothing is written as NULL; any other image is stored as the bytes from
            ' ConvertImagetoBytes.
            ExecuteWith("update DoctorSetup set " & Column & "=? where DOCTOR_CODE=?", If(Img Is Nothing, CObj(DBNull.Value), ConvertImagetoBytes(Img)), TextBoxCode.Text)
            ' The picture changes only after the update succeeds; after an error it keeps the old
            ' image.
            Picture.Image = Img
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        Finally
            Conn.Close()
        End Try
    End Sub

    Private Function PickImage() As Image
        Using Dialog As New OpenFileDialog With {.Filter = "Images|*.jpg;*.jpeg;*.png;*.bmp;*.gif"}
            ' Cancelling returns Nothing, which the callers treat as no change.
            If Dialog.ShowDialog() <> DialogResult.OK Then Return Nothing
            Using Stream As New IO.FileStream(Dialog.FileName, IO.FileMode.Open, IO.FileAccess.Read)
                ' An Image made by FromStream needs its stream to stay open, but this stream
                ' closes when the Using block ends. Copying the image into a new Bitmap first
                ' makes the returned image independent of the stream.
                Return New Bitmap(Image.FromStream(Stream))
            End Using
        End Using
    End Function

    Private Sub ButtonAddUpdateHeaderImage_Click(sender As Object, e As EventArgs) Handles ButtonAddUpdateHeaderImage.Click
        Dim Img As Image = PickImage()
        ' Nothing from a cancelled dialog skips the save.
        If Img IsNot Nothing Then SavePadImage("DoctorPrescriptionHeader", PictureBoxHeaderImage, Img)
    End Sub

    Private Sub ButtonAddUpdateFooterImage_Click(sender As Object, e As EventArgs) Handles ButtonAddUpdateFooterImage.Click
        Dim Img As Image = PickImage()
        If Img IsNot Nothing Then SavePadImage("DoctorPrescriptionFooter", PictureBoxFooterImage, Img)
    End Sub

    Private Sub ButtonDeleteHeaderImage_Click(sender As Object, e As EventArgs) Handles ButtonDeleteHeaderImage.Click
        ' Passing Nothing writes NULL to the column and empties the picture.
        If MessageBox.Show("Do you want to delete the header image?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then SavePadImage("DoctorPrescriptionHeader", PictureBoxHeaderImage, Nothing)
    End Sub

    Private Sub ButtonDeleteFooterImage_Click(sender As Object, e As EventArgs) Handles ButtonDeleteFooterImage.Click
        ' Same as the header delete, for the footer column and picture.
        If MessageBox.Show("Do you want to delete the footer image?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then SavePadImage("DoctorPrescriptionFooter", PictureBoxFooterImage, Nothing)
    End Sub

    ''' <summary>The chosen diagnostic report footer is shown as it prints.</summary>
    Private Sub ComboBoxDiagnosticReportFooter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxDiagnosticReportFooter.SelectedIndexChanged, ComboBoxDiagnosticReportFooter.TextChanged
        ' Runs on both selection and typing, so a typed title is previewed too. Single quotes in
        ' the title are doubled, so a title containing an apostrophe still matches.
        Dim Footer As String = GetSingleData("GeneratedReportPredefinedValue", "PredefinedValue", "select PredefinedValue from GeneratedReportPredefinedValue where PredefinedField='Footer' and Title='" & Replace(ComboBoxDiagnosticReportFooter.Text, "'", "''") & "'")
        ' Stored footers may be RTF or plain text. The Rtf property rejects text that is not RTF,
        ' so only values starting with "{\rtf" go there, and anything else is shown as plain text.
        If Footer.StartsWith("{\rtf") Then
            RichTextBoxReportFooter.Rtf = Footer
        Else
            RichTextBoxReportFooter.Text = Footer
        End If
    End Sub

    ''' <summary>Opens the current row's doctor in the form.</summary>
    Private Sub OpenCurrentRow()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' Reuses the cell-click loading for the current row. CellClick reads the row's Tag, so the
        ' column passed (0) does not matter.
        DataGridView1_CellClick(DataGridView1, New DataGridViewCellEventArgs(0, DataGridView1.CurrentRow.Index))
    End Sub

    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        OpenCurrentRow()
    End Sub

    Private Sub DataGridView1_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        OpenCurrentRow()
    End Sub

    ''' <summary>Enter in the search box opens the first doctor the search leaves listed.</summary>
    Private Sub TextBoxSearchValue_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxSearchValue.KeyPress
        ' Chr(13) is the Enter key; every other key is left to the text box.
        If e.KeyChar <> Chr(13) Then Exit Sub
        ' Takes the first row the search filter left visible, in grid order, skipping the new-row
        ' placeholder.
        Dim First As DataGridViewRow = DataGridView1.Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(r) r.Visible And Not r.IsNewRow)
        If First Is Nothing Then Exit Sub
        ' Setting CurrentCell to the search column makes that row current, so OpenCurrentRow loads
        ' it.
        DataGridView1.CurrentCell = First.Cells(col)
        OpenCurrentRow()
        ' Marks Enter as handled, so the text box does not process it any further.
        e.Handled = True
    End Sub

    Private Sub ButtonSave_GotFocus(sender As Object, e As EventArgs) Handles ButtonSave.GotFocus
        ' Focus and hover each turn the button red, and losing focus or the mouse leaving turns it
        ' black. The two are independent, so the mouse leaving turns it black even while the
        ' button still has focus.
        ButtonSave.ForeColor = Color.Red
    End Sub

    Private Sub ButtonSave_LostFocus(sender As Object, e As EventArgs) Handles ButtonSave.LostFocus
        ButtonSave.ForeColor = Color.Black
    End Sub

    Private Sub ButtonSave_MouseHover(sender As Object, e As EventArgs) Handles ButtonSave.MouseHover
        ButtonSave.ForeColor = Color.Red
    End Sub

    Private Sub ButtonSave_MouseLeave(sender As Object, e As EventArgs) Handles ButtonSave.MouseLeave
        ButtonSave.ForeColor = Color.Black
    End Sub
End Class
