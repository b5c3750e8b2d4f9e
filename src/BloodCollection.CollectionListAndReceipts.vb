Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class BloodCollection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shown fires after the form first appears, which is after Load has set the time pickers to
    ''' the whole day, so the first list covers every time of day in the date range.
    ''' </summary>
    Private Sub BloodCollection_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' The flag is set to 1 before the first load.
        frmshown = 1
        LoadCollections()
    End Sub

    ' The donations collected between the dates and times, those whose search column (picked by a
    ' click in the list) starts with the search text.
    Private Sub LoadCollections()
        Try
            ' The search column name is pasted into the SQL from the grid column at index col, so
            ' grid column names must also be BloodCollection column names. The search text goes in
            ' as a parameter. coalesce turns NULL into '', so with an empty search box the pattern
            ' is "%" and rows whose search column is NULL are still listed.
            SqlText = "select DonorID, CollectionDate, DonateTo, ExpireDate, HBsAgReactive, HCVReactive, HIVReactive, VDRLReactvie, MalarialReactive, BloodGroup, EntryOn from BloodCollection where CollectionDate>=? and CollectionDate<=? and coalesce(" & DataGridView1.Columns(col).Name & ",'') like ? order by CollectionDate"
            cmd = New OleDbCommand(SqlText, Conn)
            ' The date comes from one picker and the time from another; 5 March with 08:30 gives 5
            ' March 08:30. Both bounds are inclusive.
            cmd.Parameters.AddWithValue("@From", DateTimePickerDateFrom.Value.Date + DateTimePickerTimeFrom.Value.TimeOfDay)
            cmd.Parameters.AddWithValue("@To", DateTimePickerDateTo.Value.Date + DateTimePickerTimeTo.Value.TimeOfDay)
            ' The "%" is added only at the end, so this is a prefix match: "AB" finds "ABC" but
            ' not "XAB".
            cmd.Parameters.AddWithValue("@Search", TextBoxSearchValue.Text & "%")
            da.SelectCommand = cmd
            ' Fill appends to an existing table, so the old rows are cleared first to keep earlier
            ' searches out of the list.
            If datasetBloodCollection.Tables("BloodCollection") IsNot Nothing Then datasetBloodCollection.Tables("BloodCollection").Clear()
            da.Fill(datasetBloodCollection, "BloodCollection")
            DataGridView1.Rows.Clear()
            For Each Row As DataRow In datasetBloodCollection.Tables("BloodCollection").Rows
                ' Rows.Add returns the index of the new row, so r stays right even when the grid
                ' shows a new-row placeholder.
                Dim r As Integer = DataGridView1.Rows.Add()
                For Each Column As DataGridViewColumn In DataGridView1.Columns
                    ' Cells are copied by name, so each grid column must be one of the selected
                    ' columns. A name the result lacks throws, and the message is shown with only
                    ' the rows copied so far.
                    DataGridView1(Column.Name, r).Value = Row(Column.Name)
                Next
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, mazedatech)
        End Try
    End Sub

    Private Sub ButtonShow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonShow.Click
        LoadCollections()
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' Each keystroke runs the query again.
        LoadCollections()
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' A click on a row header gives column -1. A click on a column header has a valid column
        ' index, so it also picks the search column.
        If e.ColumnIndex < 0 Then Exit Sub
        ' The list is not reloaded here; the new search column is used on the next Show click or
        ' edit of the search text.
        col = e.ColumnIndex
        GroupBoxSearch.Text = "Search by - " + DataGridView1.Columns(col).HeaderText
    End Sub

    ' The donation of the row comes back into the form.
    Private Sub DataGridView1_RowHeaderMouseDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        ' Cell reads the double-clicked row by column name, not the grid's current cell.
        Dim Cell = Function(Name As String) DataGridView1(Name, e.RowIndex).Value
        ' A cell that is empty or DBNull counts as unchecked; any other value goes through CBool.
        Dim Flag = Function(Name As String) Not (Cell(Name) Is Nothing OrElse IsDBNull(Cell(Name))) AndAlso CBool(Cell(Name))
        ' Setting the donor ID fires TextBoxDonorID_TextChanged, which may fill the blood group
        ' from the donor record.
        TextBoxDonorID.Text = "" & Cell("DonorID")
        TextBoxDonateTo.Text = "" & Cell("DonateTo")
        ' The date picker takes only the date. The time picker takes the full value and shows its
        ' time part.
        DateTimePickerCollectionDate.Value = CDate(Cell("CollectionDate")).Date
        DateTimePickerCollectionTime.Value = CDate(Cell("CollectionDate"))
        ' Both statements after Then belong to the single-line If, so both expiry pickers keep
        ' their previous values when the cell holds no date.
        If IsDate(Cell("ExpireDate")) Then DateTimePickerExpireDate.Value = CDate(Cell("ExpireDate")).Date : DateTimePickerExpireTime.Value = CDate(Cell("ExpireDate"))
        CheckBoxHBsAgReactive.Checked = Flag("HBsAgReactive")
        CheckBoxHCVReactive.Checked = Flag("HCVReactive")
        CheckBoxHIVReactive.Checked = Flag("HIVReactive")
        CheckBoxVDRLReactvie.Checked = Flag("VDRLReactvie")
        CheckBoxMalarialReactive.Checked = Flag("MalarialReactive")
        ComboBoxDonorBloodGroup.Text = "" & Cell("BloodGroup")
    End Sub

    ' The donor picked by code brings the blood group on record.
    Private Sub TextBoxDonorID_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxDonorID.TextChanged
        Dim BloodGroup As String = GetSingleData("BloodDonor", "DonorBloodGroup", "select DonorBloodGroup from BloodDonor where DonorId=?", TextBoxDonorID.Text)
        ' An empty result leaves the combo's text unchanged, so a partly typed code does not wipe
        ' it.
        If BloodGroup <> "" Then ComboBoxDonorBloodGroup.Text = BloodGroup
    End Sub

    Private Sub TextBoxAdmitUnderCode_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxAdmitUnderCode.TextChanged
        ' The lookup result is assigned even when it is empty.
        ComboBoxAdmitUnder.Text = GetSingleData("DoctorSetup", "Doctor_Name", "select Doctor_Name from DoctorSetup where Doctor_Code=?", TextBoxAdmitUnderCode.Text)
    End Sub

    Private Sub ButtonSearchAdmitUnder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonSearchAdmitUnder.Click
        Dim FormSearch As New FormGeneralSearch
        ' The global is emptied first, so a value left over from an earlier search is not taken as
        ' this pick.
        gSearchValue = ""
        FormSearch.Text = "Doctor_List"
        FormSearch.PassQuery("select Doctor_Code, Doctor_Name, Doctor_Status from DoctorSetup where DoctorActive=1 and DOCTOR_NAME<>'VOID' order by Doctor_Name")
        ' The first "#" field of the pick is the doctor code. Setting it fires
        ' TextBoxAdmitUnderCode_TextChanged, which fills in the doctor name.
        If gSearchValue <> "" Then TextBoxAdmitUnderCode.Text = gSearchValue.Split("#"c)(0)
        ' Emptied again so the next search starts with no value.
        gSearchValue = ""
    End Sub

    ' The donor's latest donation with the donor's name and address, as a receipt.
    Private Sub ButtonPrintDonationReceipt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonPrintDonationReceipt.Click
        Try
            ' top 1 with descending CollectionDate picks the latest donation. The left join keeps
            ' that donation even with no matching donor row, and the name, address and phone are
            ' then NULL.
            SqlText = "select top 1 c.DonorID, c.CollectionDate, c.DonateTo, c.ExpireDate, c.BloodGroup, c.EntryOn, d.DonorName, d.DonorAddressLine1, d.DonorPhone2 from BloodCollection c left outer join BloodDonor d on d.DonorId=c.DonorID where c.DonorID=? order by c.CollectionDate desc"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@DonorID", TextBoxDonorID.Text)
            da.SelectCommand = cmd
            If datasetBloodCollection.Tables("DonationReceipt") IsNot Nothing Then datasetBloodCollection.Tables("DonationReceipt").Clear()
            da.Fill(datasetBloodCollection, "DonationReceipt")
            ' No row means this ID has no saved donation, and no report is opened.
            If datasetBloodCollection.Tables("DonationReceipt").Rows.Count < 1 Then
                MessageBox.Show("No donation of this donor is saved", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim rpt As New ReportDocument
            ' The report layout is loaded from a file under ResourcePath when the button is
            ' clicked.
            rpt.Load(ResourcePath & "\Reports\CrystalReportPMSBloodDonationReceipt.rpt")
            rpt.SetDataSource(datasetBloodCollection.Tables("DonationReceipt"))
            ShowBloodReport(rpt)
        Catch ex As Exception
            MessageBox.Show(ex.Message, mazedatech)
        End Try
    End Sub

    ' The donor's form: the donor on record and the answers, measures and screening results typed.
    Private Sub ButtonFormPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonFormPrint.Click
        Try
            SqlText = "select DonorId, DonorName, DonorSex, DonorBirthDate, DonorAddressLine1, DonorPhone2, DonorFather from BloodDonor where DonorId=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@DonorId", TextBoxDonorID.Text)
            da.SelectCommand = cmd
            ' The table is removed rather than cleared because columns are added to it below. A
            ' cleared table would keep those columns, and the next print's Columns.Add would throw
            ' on the same names.
            If datasetBloodCollection.Tables("BloodCollectionForm") IsNot Nothing Then datasetBloodCollection.Tables.Remove("BloodCollectionForm")
            da.Fill(datasetBloodCollection, "BloodCollectionForm")
            With datasetBloodCollection.Tables("BloodCollectionForm")
                ' No row means the typed ID matches no donor, an empty ID included.
                If .Rows.Count < 1 Then
                    MessageBox.Show("Provide Donor ID", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ' The collection date and time are joined into one value, as in btnSave.
                Dim Values As New Dictionary(Of String, Object) From {{"CollectionDate", DateTimePickerCollectionDate.Value.Date + DateTimePickerCollectionTime.Value.TimeOfDay}, {"DonateTo", TextBoxDonateTo.Text}, {"BloodGroup", ComboBoxDonorBloodGroup.Text},
                    {"Hemoglobin", TextBoxHemoglobin.Text}, {"Weight", TextBoxWeight.Text}, {"BloodPressure", TextBoxBloodPressure.Text}, {"Pulse", TextBoxPulse.Text}, {"BodyTemperature", TextBoxBodyTemperature.Text}}
                For Each Box As CheckBox In FormCheckBoxes(Me)
                    ' Each checkbox on the form except CheckBoxPadPrint adds a Boolean named after
                    ' the control without its "CheckBox" prefix: CheckBoxHIVReactive becomes
                    ' "HIVReactive". This relies on every checkbox name starting with that prefix.
                    ' A name that equals an existing key overwrites that key's value.
                    If Box IsNot CheckBoxPadPrint Then Values(Box.Name.Substring("CheckBox".Length)) = Box.Checked
                Next
                For Each Value In Values
                    ' Each value becomes a new column typed by the value's runtime type (String,
                    ' DateTime or Boolean). Keys must differ from the donor columns already
                    ' selected, or Columns.Add throws.
                    .Columns.Add(Value.Key, Value.Value.GetType())
                    ' Only row 0 is filled, which is the single donor matched by ID.
                    .Rows(0)(Value.Key) = Value.Value
                Next
            End With
            ' This report is a typed report class, not a file loaded by path as in the receipt.
            Dim rpt As New CrystalReportPMSBloodCollectionForm
            rpt.SetDataSource(datasetBloodCollection.Tables("BloodCollectionForm"))
            ShowBloodReport(rpt)
        Catch ex As Exception
            MessageBox.Show(ex.Message, mazedatech)
        End Try
    End Sub

    ''' <summary>
    ''' Walks the control tree depth first, so checkboxes inside group boxes and panels are found
    ''' too, in the order the Controls collections list them.
    ''' </summary>
    Private Function FormCheckBoxes(ByVal Parent As Control) As List(Of CheckBox)
        Dim Boxes As New List(Of CheckBox)
        For Each c As Control In Parent.Controls
            If TypeOf c Is CheckBox Then Boxes.Add(DirectCast(c, CheckBox))
            Boxes.AddRange(FormCheckBoxes(c))
        Next
        Return Boxes
    End Function

    Private Sub ShowBloodReport(ByVal rpt As ReportDocument)
        ' With CheckBoxPadPrint ticked the Company parameter is empty, so the company title is
        ' left off. IIf evaluates both branches before choosing.
        rpt.SetParameterValue("Company", IIf(CheckBoxPadPrint.Checked, "", companyTitle))
        rpt.SetParameterValue("UserName", UserName)
        Dim frmReport As New Report
        frmReport.CrystalReportViewer1.ReportSource = rpt
        ' The report opens as a child of the same MDI parent as this form. Show does not block, so
        ' this form stays usable.
        frmReport.MdiParent = Me.MdiParent
        frmReport.Show()
    End Sub

    Private Sub btnSave_GotFocus(sender As System.Object, e As System.EventArgs) Handles btnSave.GotFocus
        ' The colour follows the last event: focus or hover turns the button red, and losing focus
        ' or the mouse leaving turns it black. So a focused button turns black when the mouse
        ' leaves it.
        btnSave.ForeColor = Color.Red
    End Sub

    Private Sub btnSave_LostFocus(sender As System.Object, e As System.EventArgs) Handles btnSave.LostFocus
        btnSave.ForeColor = Color.Black
    End Sub

    Private Sub btnSave_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnSave.MouseHover
        btnSave.ForeColor = Color.Red
    End Sub

    Private Sub btnSave_MouseLeave(sender As System.Object, e As System.EventArgs) Handles btnSave.MouseLeave
        btnSave.ForeColor = Color.Black
    End Sub

    Private Sub ButtonPrintDonationReceipt_GotFocus(sender As System.Object, e As System.EventArgs) Handles ButtonPrintDonationReceipt.GotFocus
        ' Same red and black colour scheme as btnSave, for the receipt button.
        ButtonPrintDonationReceipt.ForeColor = Color.Red
    End Sub

    Private Sub ButtonPrintDonationReceipt_LostFocus(sender As System.Object, e As System.EventArgs) Handles ButtonPrintDonationReceipt.LostFocus
        ButtonPrintDonationReceipt.ForeColor = Color.Black
    End Sub

    Private Sub ButtonPrintDonationReceipt_MouseHover(sender As System.Object, e As System.EventArgs) Handles ButtonPrintDonationReceipt.MouseHover
        ButtonPrintDonationReceipt.ForeColor = Color.Red
    End Sub

    Private Sub ButtonPrintDonationReceipt_MouseLeave(sender As System.Object, e As System.EventArgs) Handles ButtonPrintDonationReceipt.MouseLeave
        ButtonPrintDonationReceipt.ForeColor = Color.Black
    End Sub
End Class
