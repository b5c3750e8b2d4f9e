Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' What belongs to the service in TextBoxCode: its tests (ServiceSetup.Tests, the codes of the
''' tests ticked in DataGridView3), its preparations (ServicePreparation, ticked in DataGridView2)
''' and its off days (PatientServiceOffDays, service type 'T' as the appointment forms read them).
''' </summary>
Partial Public Class PMS_ServiceSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>The service's test codes, comma separated: the ticked tests, or as typed when none is listed.</summary>
    Private Function ServiceTests() As String
        ' Commits a tick still being edited so the query below sees it.
        DataGridView3.EndEdit()
        ' A tick cell that is Nothing or DBNull, as on rows never touched, counts as unticked.
        Dim Ticked = DataGridView3.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow AndAlso r.Cells("SelectITem").Value IsNot Nothing AndAlso Not IsDBNull(r.Cells("SelectITem").Value) AndAlso CBool(r.Cells("SelectITem").Value)).Select(Function(r) r.Cells("TestCode").Value & "").ToList
        ' With no tests listed, the typed text is kept as it is. Otherwise the ticks replace it;
        ' for example, T01 and T05 ticked gives "T01,T05", and no ticks gives "".
        If DataGridView3.Rows.Count = 0 Then Return TextBoxTests.Text
        TextBoxTests.Text = String.Join(",", Ticked)
        Return TextBoxTests.Text
    End Function

    ''' <summary>Rewrites the service's preparations from the ticks; Conn is open.</summary>
    Private Sub SaveServicePreparations()
        DataGridView2.EndEdit()
        ' Delete-then-insert rewrites the service's preparation set, so each ticked row gives one
        ' row. The steps run with no transaction, so a failed insert leaves the set short.
        ExecuteWith("delete from ServicePreparation where ServiceCode=?", TextBoxCode.Text)
        For Each Row As DataGridViewRow In DataGridView2.Rows
            If Not Row.IsNewRow AndAlso Row.Cells("ItemSelect").Value IsNot Nothing AndAlso Not IsDBNull(Row.Cells("ItemSelect").Value) AndAlso CBool(Row.Cells("ItemSelect").Value) Then ExecuteWith("insert into ServicePreparation (ServiceCode, PreparationCode) values (?,?)", TextBoxCode.Text, Row.Cells("CodePreparation").Value & "")
        Next
    End Sub

    ''' <summary>A code brings the service's tests, preparations and off days, ticked in the full lists.</summary>
    Private Sub TextBoxCode_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCode.TextChanged
        ' Padding with commas makes Contains match whole codes only. ",T1,T12," contains ",T12,"
        ' but not ",T2,", though "T12" contains "T2". Quotes are doubled to stay inside the SQL
        ' literal.
        Dim Tests As String = "," & GetSingleData("ServiceSetup", "Tests", "select coalesce(Tests,'') as Tests from ServiceSetup where ServiceCode='" & Replace(TextBoxCode.Text, "'", "''") & "'") & ","
        ' Trimming removes the padding again, so an empty list ",," becomes "".
        TextBoxTests.Text = Tests.Trim(","c)
        DataGridView3.Rows.Clear()
        For Each Row As DataRow In FillWith("ServiceTestList", "select TEST_CODE, TEST_TITLE, TEST_NAME, TEST_TYPE, TEST_DEPARTMENTS, TEST_DESCRIPTION from TestSetup order by TEST_CODE").Rows
            ' Every test is listed, and a test is ticked only when its code is in the service's
            ' list.
            DataGridView3.Rows.Add(Tests.Contains("," & Row("TEST_CODE") & ","), Row("TEST_CODE"), Row("TEST_TITLE"), Row("TEST_NAME"), Row("TEST_TYPE"), Row("TEST_DEPARTMENTS"), Row("TEST_DESCRIPTION"))
        Next
        DataGridView2.Rows.Clear()
        For Each Row As DataRow In FillWith("ServicePreparationList", "select code, Name, PreparationDescription, (select count(*) from ServicePreparation s where s.ServiceCode=? and s.PreparationCode=p.code) as Selected from Preparation p order by code", TextBoxCode.Text).Rows
            ' The subquery counts the links between this service and the preparation; any count
            ' above 0 ticks the row.
            DataGridView2.Rows.Add(Row("Selected") > 0, Row("code"), Row("Name"), Row("PreparationDescription"))
        Next
        SetPreparationText()
        DataGridViewOffDays.Rows.Clear()
        ' Only service type 'T' is read, the same type the off-day add and delete use.
        For Each Row As DataRow In FillWith("ServiceOffDays", "select OffDayDate, OffDayReason from PatientServiceOffDays where ServiceType='T' and ServiceCode=? order by OffDayDate", TextBoxCode.Text).Rows
            DataGridViewOffDays.Rows.Add(Row("OffDayDate"), Row("OffDayReason"))
        Next
    End Sub

    ''' <summary>The names of the ticked preparations, as the registration shows them.</summary>
    Private Sub SetPreparationText()
        TextBoxPreperation.Text = String.Join(", ", DataGridView2.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow AndAlso r.Cells("ItemSelect").Value IsNot Nothing AndAlso Not IsDBNull(r.Cells("ItemSelect").Value) AndAlso CBool(r.Cells("ItemSelect").Value)).Select(Function(r) r.Cells("NamePreparation").Value & ""))
    End Sub

    Private Sub DataGridView2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
        If e.RowIndex < 0 OrElse DataGridView2.Columns(e.ColumnIndex).Name <> "ItemSelect" Then Exit Sub
        ' A checkbox edit stays pending until it is committed, so this makes the new tick visible
        ' to SetPreparationText.
        DataGridView2.CommitEdit(DataGridViewDataErrorContexts.Commit)
        SetPreparationText()
    End Sub

    ''' <summary>A click anywhere on a preparation row ticks or clears it.</summary>
    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        ' The tick column is left to its own checkbox edit and CellContentClick, so a click there
        ' is not flipped a second time.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse DataGridView2.Columns(e.ColumnIndex).Name = "ItemSelect" Then Exit Sub
        With DataGridView2.Rows(e.RowIndex).Cells("ItemSelect")
            ' Nothing or DBNull counts as unticked, so such a cell becomes ticked.
            .Value = Not (.Value IsNot Nothing AndAlso Not IsDBNull(.Value) AndAlso CBool(.Value))
        End With
        SetPreparationText()
    End Sub

    ''' <summary>A double click on a preparation opens the preparation list to change it.</summary>
    Private Sub DataGridView2_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellContentDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        ' Each double click opens a new list form. Nothing here reloads DataGridView2 after
        ' changes made there.
        Dim Preparations As New PMS_ServicePreparation
        Preparations.MdiParent = Me.MdiParent
        Preparations.Show()
    End Sub

    ''' <summary>Adds the off day, or changes its reason when the date is set already.</summary>
    Private Sub ButtonAddHolyday_Click(sender As Object, e As EventArgs) Handles ButtonAddHolyday.Click
        ' The service code must already exist in ServiceSetup before off days can hang on it.
        If TextBoxCode.Text.Trim = "" OrElse NoRecordExists("ServiceSetup", "ServiceCode", TextBoxCode.Text, "", "") Then
            MessageBox.Show("Save the service first", belnelor)
            Exit Sub
        End If
        Try
            Conn.Open()
            ' Delete-then-insert keeps one row per service and date: adding a date again replaces
            ' its reason. Only the date part is stored.
            ExecuteWith("delete from PatientServiceOffDays where ServiceType='T' and ServiceCode=? and OffDayDate=?", TextBoxCode.Text, DateTimePickerOffDayDate.Value.Date)
            ExecuteWith("insert into PatientServiceOffDays (OffDayReason, ServiceCode, OffDayDate, ServiceType) values (?,?,?,'T')", TextBoxOffDayReason.Text, TextBoxCode.Text, DateTimePickerOffDayDate.Value.Date)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        Finally
            ' Finally closes the connection after success or failure alike.
            Conn.Close()
        End Try
        ' Reloads tests, preparations and off days from the database, so ticks not yet saved are
        ' replaced by the stored ones.
        TextBoxCode_TextChanged(TextBoxCode, EventArgs.Empty)
    End Sub

    Private Sub DataGridViewOffDays_UserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs) Handles DataGridViewOffDays.UserDeletingRow
        ' Answering No cancels the grid delete, so the row stays.
        If MessageBox.Show("Do you want to delete the off day?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            e.Cancel = True
            Exit Sub
        End If
        Try
            Conn.Open()
            ExecuteWith("delete from PatientServiceOffDays where ServiceType='T' and ServiceCode=? and OffDayDate=?", TextBoxCode.Text, CDate(e.Row.Cells("OffDayDate").Value).Date)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            ' When the database delete fails, the grid row is kept too, so the grid still matches
            ' the table.
            e.Cancel = True
        Finally
            Conn.Close()
        End Try
    End Sub

    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        If DataGridView1.CurrentRow Is Nothing OrElse DataGridView1.CurrentRow.IsNewRow Then Exit Sub
        ' Forwards to DataGridView1_CellClick with column 0 and the current row; the new-row
        ' placeholder is skipped.
        DataGridView1_CellClick(DataGridView1, New DataGridViewCellEventArgs(0, DataGridView1.CurrentRow.Index))
    End Sub

    Private Sub DataGridView1_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        If e.RowIndex < 0 OrElse DataGridView1.Rows(e.RowIndex).IsNewRow Then Exit Sub
        ' Same forwarding for a double click on the row header.
        DataGridView1_CellClick(DataGridView1, New DataGridViewCellEventArgs(0, e.RowIndex))
    End Sub

    Private Sub btnSave_GotFocus(sender As Object, e As EventArgs) Handles btnSave.GotFocus
        ' The save button is red while it is focused or hovered and black again when focus or the
        ' mouse leaves.
        btnSave.ForeColor = Color.Red
    End Sub

    Private Sub btnSave_LostFocus(sender As Object, e As EventArgs) Handles btnSave.LostFocus
        btnSave.ForeColor = Color.Black
    End Sub

    Private Sub btnSave_MouseHover(sender As Object, e As EventArgs) Handles btnSave.MouseHover
        btnSave.ForeColor = Color.Red
    End Sub

    Private Sub btnSave_MouseLeave(sender As Object, e As EventArgs) Handles btnSave.MouseLeave
        btnSave.ForeColor = Color.Black
    End Sub
End Class
