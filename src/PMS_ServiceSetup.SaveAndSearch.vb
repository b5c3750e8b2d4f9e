Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class PMS_ServiceSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the ds table "Report" from spServiceTest for the code in TextBoxCode, then shows it in
    ''' a Crystal report on a new Report form. A database error stops before any report is built.
    ''' </summary>
    Private Sub ButtonTestList_Click(sender As Object, e As EventArgs) Handles ButtonTestList.Click

        ' OleDb binds parameters by position, not name, so the "@Code" name is ignored and only
        ' the order of added parameters matters.
        SqlText = "exec spServiceTest ?"
        ' The wait cursor covers both the query and the report load, and every way out of the
        ' method resets it.
        Me.Cursor = Cursors.WaitCursor

        Try
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@Code", TextBoxCode.Text)
            da.SelectCommand = cmd
            ' With constraints off, Fill loads the rows without checking keys or uniqueness on the
            ' DataSet's tables.
            ds.EnforceConstraints = False
            ' Fill appends to an existing table, so earlier results are cleared first.
            If ds.Tables("Report") IsNot Nothing Then ds.Tables("Report").Clear()

            ' Fill opens Conn if it is closed and closes it again afterwards.
            da.Fill(ds, "Report")
        Catch ex As OleDb.OleDbException
            ' Reset here because Exit Sub skips the cursor reset at the end.
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try

        Try
            Dim cr As New CrystalDecisions.CrystalReports.Engine.ReportDocument

            ' The layout file is read from the Reports folder under ResourcePath. A missing file
            ' throws, and the second catch shows the message.
            cr.Load(ResourcePath & "\Reports\CrystalReportPMSServiceTest.rpt")
            cr.SetDataSource(ds.Tables("Report"))
            ' The report must define parameters named CompanyName and UserName, or
            ' SetParameterValue throws into the catch below.
            cr.SetParameterValue("CompanyName", companyTitle)
            cr.SetParameterValue("UserName", UserName)
            With New Report
                .CrystalReportViewer1.ReportSource = cr
                .WindowState = FormWindowState.Maximized
                ' Opens inside the same MDI parent as this form.
                .MdiParent = Me.MdiParent
                .Show()
            End With
            ds.Tables("Report").Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        ' Reached after a successful query, whether or not the report step failed.
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
    End Sub

    ''' <summary>
    ''' Replaces the ServiceSetup row for the code in TextBoxCode with the form's values. The old
    ''' row is deleted, a new one is inserted, then SaveServicePreparations runs while the
    ''' connection is still open.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        AvaliableTestDays = ""
        ' Each ticked day adds its digit, Sunday=1 through Saturday=7, as on PMS_Ambulance.
        Dim Days As CheckBox() = {CheckBoxSunday, CheckBoxMonday, CheckBoxTuesday, CheckBoxWednesday, CheckBoxThursday, CheckBoxFriday, CheckBoxSaturday}
        ' For example, ticking Sunday and Wednesday gives "14", and no ticked day gives an empty
        ' string.
        For d As Integer = 0 To 6
            If Days(d).Checked Then AvaliableTestDays &= CStr(d + 1)
        Next
        ' A service is saved over its old row of the same code.
        Conn.Open()
        ' A code with no row yet deletes nothing, so the insert below also creates new services.
        cmd = New OleDb.OleDbCommand("delete from ServiceSetup where ServiceCode=?", Conn)
        cmd.Parameters.AddWithValue("@ServiceCode", TextBoxCode.Text)
        cmd.ExecuteNonQuery()
        cmd = New OleDb.OleDbCommand("insert into ServiceSetup (ServiceCode,ServiceTitle,ServiceType,ServiceGroup,ServiceFee,RF,ServiceAvailableDays,ServiceMaxLimitPerDay,ServiceRoom,IrregularService,ReportAfterDays,ServiceStatus,Tests) values (?,?,?,?,?,?,?,?,?,?,?,?,?)", Conn)
        ' Values are added in the order of the column list, because OleDb matches them by
        ' position. Val turns a non-numeric fee or report-after-days into 0, while the other
        ' fields go in as typed text or check states.
        For Each Value As Object In New Object() {TextBoxCode.Text, TextBoxTestTitle.Text, ComboBoxTestType.Text, ComboBoxServiceGroup.Text, Val(TextBoxTestFee.Text), TextBoxRF.Text, AvaliableTestDays, TextBoxMaxTestPerDay.Text, TextBoxServiceRoom.Text, CheckBoxIrregularService.Checked, Val(ComboBoxReportAfterDays.Text), CheckBoxServiceStatus.Checked, ServiceTests()}
            cmd.Parameters.AddWithValue("@Value", Value)
        Next
        cmd.ExecuteNonQuery()
        SaveServicePreparations()
        Conn.Close()
        MessageBox.Show("Saved", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>Lists the services whose code or title holds the search text in DataGridView1.</summary>
    Private Sub TextBoxSearchValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSearchValue.TextChanged
        ' Both LIKE parameters get the text wrapped in %. An empty search box therefore lists
        ' every service, and "12" matches any code or title containing 12.
        cmd = New OleDb.OleDbCommand("select ServiceCode, ServiceTitle, ServiceType, ServiceGroup, ServiceFee, RF, ServiceAvailableDays, ServiceMaxLimitPerDay, ServiceRoom, ReportAfterDays, ServiceStatus from ServiceSetup where ServiceCode like ? or ServiceTitle like ? order by ServiceCode", Conn)
        cmd.Parameters.AddWithValue("@Code", "%" & TextBoxSearchValue.Text & "%")
        cmd.Parameters.AddWithValue("@Title", "%" & TextBoxSearchValue.Text & "%")
        da.SelectCommand = cmd
        ' Cleared first so that Fill does not append to the previous search's rows.
        If ds.Tables("ServiceSetup") IsNot Nothing Then ds.Tables("ServiceSetup").Clear()
        da.Fill(ds, "ServiceSetup")
        ' The grid is unbound and filled cell by cell. It must hold a column named after each
        ' selected field, or the name lookup below throws.
        DataGridView1.Rows.Clear()
        For Each Row As DataRow In ds.Tables("ServiceSetup").Rows
            Dim r As Integer = DataGridView1.Rows.Add()
            For Each Column As DataColumn In ds.Tables("ServiceSetup").Columns
                DataGridView1(Column.ColumnName, r).Value = Row(Column)
            Next
        Next
    End Sub

    ''' <summary>Shows the clicked service in the fields, to be edited and saved again.</summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Header clicks have a RowIndex of -1 and are ignored.
        If e.RowIndex < 0 Then Exit Sub
        With DataGridView1.Rows(e.RowIndex)
            ' Appending "" turns a DBNull cell into an empty string.
            TextBoxCode.Text = .Cells("ServiceCode").Value & ""
            TextBoxTestTitle.Text = .Cells("ServiceTitle").Value & ""
            ComboBoxTestType.Text = .Cells("ServiceType").Value & ""
            ComboBoxServiceGroup.Text = .Cells("ServiceGroup").Value & ""
            TextBoxTestFee.Text = .Cells("ServiceFee").Value & ""
            TextBoxRF.Text = .Cells("RF").Value & ""
            TextBoxMaxTestPerDay.Text = .Cells("ServiceMaxLimitPerDay").Value & ""
            TextBoxServiceRoom.Text = .Cells("ServiceRoom").Value & ""
            ComboBoxReportAfterDays.Text = .Cells("ReportAfterDays").Value & ""
            ' ServiceStatus may come back as a Boolean ("True") or as a number ("1"), and either
            ' one ticks the box.
            CheckBoxServiceStatus.Checked = .Cells("ServiceStatus").Value & "" = "True" Or .Cells("ServiceStatus").Value & "" = "1"
            Dim Days As CheckBox() = {CheckBoxSunday, CheckBoxMonday, CheckBoxTuesday, CheckBoxWednesday, CheckBoxThursday, CheckBoxFriday, CheckBoxSaturday}
            For d As Integer = 0 To 6
                ' Reverses the save encoding: a stored "14" ticks Sunday and Wednesday and clears
                ' the other days.
                Days(d).Checked = InStr(.Cells("ServiceAvailableDays").Value & "", CStr(d + 1)) > 0
            Next
        End With
    End Sub
End Class
