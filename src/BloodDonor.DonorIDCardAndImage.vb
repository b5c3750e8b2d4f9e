Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class BloodDonor
    Inherits System.Windows.Forms.Form

    ' A new donor takes the next number as code (as btnSave does when none is typed).
    Private Sub CheckBoxAutoCode_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxAutoCode.CheckedChanged
        ' While automatic numbering is on, the code box is read-only, so the generated code cannot
        ' be edited.
        TextBoxDonorId.ReadOnly = CheckBoxAutoCode.Checked
        ' IIf evaluates both branches, so the max query runs even when the box is unticked, and
        ' the result is discarded. The next code is the largest numeric code plus 1: codes 7 and
        ' 12 give 13, and an empty table gives 1. Setting the text fires
        ' TextBoxDonorId_TextChanged.
        TextBoxDonorId.Text = IIf(CheckBoxAutoCode.Checked, GetSingleData("BloodDonor", "DonorId", "select coalesce(max(cast(DonorId as int)),0)+1 as DonorId from BloodDonor"), "")
    End Sub

    Private Sub ComboBoxDistrict_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBoxDistrict.SelectedIndexChanged
        ' The police stations listed are those of the chosen district.
        SqlText = "select Thana from BangladeshLocationsThana Where District=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@District", ComboBoxDistrict.Text)
        da.SelectCommand = cmd
        ' Old rows are cleared before the fill, so stations from a previous district do not stay
        ' in the list.
        If ds.Tables("DonorThana") IsNot Nothing Then ds.Tables("DonorThana").Clear()
        da.Fill(ds, "DonorThana")
        PopulateCombo(ComboBoxPoliceStation, ds, "DonorThana", "Thana")
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Header clicks have row -1 and are ignored.
        If e.RowIndex < 0 Then Exit Sub
        col = e.ColumnIndex
        ' Setting the code fires TextBoxDonorId_TextChanged, which loads the donor's details and
        ' photo.
        TextBoxDonorId.Text = "" & DataGridView1("DonorID", e.RowIndex).Value
    End Sub

    ' As the row header: the donor is taken, and handed back when the form was opened to pick one.
    Private Sub DataGridView1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles DataGridView1.DoubleClick
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        TextBoxDonorId.Text = "" & DataGridView1("DonorID", DataGridView1.CurrentRow.Index).Value
        If Checker = 1 Then Me.Close()
    End Sub

    Private Sub LabelSelectImage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LabelSelectImage.Click
        Using fldlg As New OpenFileDialog With {.CheckFileExists = True, .Filter = "Image Files (*)|*.bmp;*.gif;*.jpg;*.png"}
            ' CheckFileExists makes the dialog refuse a typed name that does not exist. The picked
            ' picture is stored only on the next save.
            If fldlg.ShowDialog = DialogResult.OK Then PictureBoxDonor.Image = Image.FromFile(fldlg.FileName)
        End Using
    End Sub

    Private Sub LabelClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LabelClear.Click
        ' The database photo changes only when the donor is next saved.
        PictureBoxDonor.Image = Nothing
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' A blank or space-only search runs no query and keeps the current list.
        If TextBoxSearchValue.Text.Trim = "" Then Exit Sub
        ' The ID is a prefix match while name and phone match anywhere. The conditions are joined
        ' by OR, so a match on any one of them lists the donor. LoadDataP keeps the old list when
        ' nothing matches.
        LoadDataP("select DonorID, DonorName, DonorAddressLine2, DonorPhone2 from BloodDonor where DonorID like ? or DonorName like ? or coalesce(DonorPhone2,'') like ?", TextBoxSearchValue.Text & "%", "%" & TextBoxSearchValue.Text & "%", "%" & TextBoxSearchValue.Text & "%")
    End Sub

    ' The donor's donations between the two dates.
    Private Sub ButtonDonorDonationRecords_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonDonorDonationRecords.Click
        SqlText = "select CollectionDate, DonateTo from BloodCollection where DonorID=? and CollectionDate>=? and CollectionDate<? order by CollectionDate"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@DonorID", TextBoxDonorId.Text)
        cmd.Parameters.AddWithValue("@From", DateTimePickerFrom.Value.Date)
        ' The upper bound is the start of the day after To and is exclusive, so the whole To day
        ' counts: To 5 March gives before 6 March 00:00.
        cmd.Parameters.AddWithValue("@To", DateTimePickerTo.Value.Date.AddDays(1))
        da.SelectCommand = cmd
        ' Old rows are cleared before the fill, so an earlier donor's history is not repeated.
        If ds.Tables("DonorDonations") IsNot Nothing Then ds.Tables("DonorDonations").Clear()
        da.Fill(ds, "DonorDonations")
        DataGridView2.Rows.Clear()
        For Each Row As DataRow In ds.Tables("DonorDonations").Rows
            DataGridView2.Rows.Add()
            ' Rows.Count - 1 is the row just added only while the grid shows no new-row
            ' placeholder.
            DataGridView2("CollectionDate", DataGridView2.Rows.Count - 1).Value = Row("CollectionDate")
            DataGridView2("DonateTo", DataGridView2.Rows.Count - 1).Value = Row("DonateTo")
        Next
    End Sub

    ' The donor's ID card: the donor's row (photo included) and, as parameters, the items ticked.
    Private Sub ButtonDonorIDCard_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonDonorIDCard.Click
        Try
            ' DonorImage is selected so the card can show the photo.
            SqlText = "select DonorId, DonorName, DonorBloodGroup, DonorAddressLine1, DonorCity, DonorPhone2, DonorSex, DonorBirthDate, HealthCardIssueDate, HealthCardExpireDate, DonorImage from BloodDonor where DonorId=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@DonorId", TextBoxDonorId.Text)
            da.SelectCommand = cmd
            If ds.Tables("DonorIDCard") IsNot Nothing Then ds.Tables("DonorIDCard").Clear()
            da.Fill(ds, "DonorIDCard")
            ' No row means the code in TextBoxDonorId matches no donor.
            If ds.Tables("DonorIDCard").Rows.Count < 1 Then
                MessageBox.Show("Select a donor", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim rpt As New CrystalReportPMSBloodDonorIDCard
            rpt.SetDataSource(ds.Tables("DonorIDCard"))
            ' Each ticked box is passed as a Boolean parameter that the card uses for that item.
            rpt.SetParameterValue("BloodGroup", CheckBoxBloodGroup.Checked)
            rpt.SetParameterValue("Address", CheckBoxAddress.Checked)
            rpt.SetParameterValue("Phone", CheckBoxPhone.Checked)
            rpt.SetParameterValue("Image", CheckBoxImage.Checked)
            rpt.SetParameterValue("Sex", CheckBoxSex.Checked)
            rpt.SetParameterValue("DOB", CheckBoxDOB.Checked)
            rpt.SetParameterValue("CardValidity", CheckBoxCardValidity.Checked)
            ' Here a ticked box prints the company title, the reverse of the pad-print box on the
            ' blood collection form.
            rpt.SetParameterValue("Company", IIf(CheckBoxCompany.Checked, companyTitle, ""))
            rpt.SetParameterValue("UserName", UserName)
            Dim frmReport As New Report
            frmReport.CrystalReportViewer1.ReportSource = rpt
            frmReport.MdiParent = Me.MdiParent
            frmReport.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, mazedatech)
        End Try
    End Sub

    ' The donor's photo, kept with the donor (btnSave).
    Private Sub LoadDonorImage(ByVal DonorID As String)
        cmd = New OleDbCommand("select DonorImage from BloodDonor where DonorId=?", Conn)
        cmd.Parameters.AddWithValue("@DonorId", DonorID)
        da.SelectCommand = cmd
        If ds.Tables("DonorImage") IsNot Nothing Then ds.Tables("DonorImage").Clear()
        da.Fill(ds, "DonorImage")
        ' With no matching row the picture box keeps the photo it showed before.
        If ds.Tables("DonorImage").Rows.Count > 0 Then PictureBoxDonor.Image = ConvertBytesToImage(ds.Tables("DonorImage").Rows(0)("DonorImage"))
    End Sub
End Class
