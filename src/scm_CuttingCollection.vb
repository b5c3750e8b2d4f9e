' Records cutting collections: it books what came back from a cutting distribution and adds those
' amounts to the distribution's running totals. Picking or typing a distribution ID fires
' TextChanged, which loads that distribution's item lines into DataGridView1. The first line's
' employee ID then fills in the employee name. Saving runs one insert-plus-update batch per grid
' row and then refreshes DataGridView2, which lists saved entries between the two date pickers.
' Each query reuses the shared SqlText, cmd, da, ds and Conn objects, so each method rebuilds cmd
' and clears its own named table before filling it.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Public Class scm_CuttingCollection
    Private Sub scm_CuttingCollection_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Removes every table left in the shared dataset, so the named tables filled below start
        ' empty.
        ds.Tables.Clear()
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Dim frmShown As Integer = 0
    Private Sub scm_CuttingDistribution_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Marks that the form has been shown on screen.
        frmShown = 1
    End Sub
    Private Function NotValiedData() As Boolean
        ' Nothing in the body changes this value, so the caller always gets False.
        NotValiedData = False

    End Function

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim RowCount As Integer
        ' The command text set below replaces whatever SqlText held when the command was built.
        Dim cmd As New OleDbCommand(SqlText, Conn)

        ' Since NotValiedData returns False, the save always goes on to the confirmation prompt.
        If NotValiedData() = True Then
            Exit Sub
        End If

        If MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        cmd.CommandType = CommandType.Text
        ' OleDb binds "?" markers by position, not by parameter name, so the AddWithValue calls
        ' must stay in this order. The insert takes 16 values (EntryOn comes from getdate()), and
        ' the update takes 10 increments plus 3 key values, 29 in all. coalesce turns a null total
        ' into 0 before adding: a null ItemReceiveQuantity plus 5 becomes 5, and a later receipt
        ' of 3 makes it 8.
        cmd.CommandText = " INSERT INTO [scm_CuttingDistributionReceiveItems] ([CuttingDistributionID],[EntryOn],[StyleNo],[BuyerProposedDeliveryDate],[StyleQty],[ItemID],[ItemReceiveQuantity],[ItemReceiveWeight],[ItemReceiveSize],[ItemReturnQuantity],[ItemReturnWeight],[ItemReturnSize],[ItemWastageQuantity],[ItemWastageWeight],[ItemWastageSize],[Note],[EntryBy]) VALUES (?,getdate(),?,?,?,?,?,?,?,?,?,?,?,?,?,?,?);" & _
            "update scm_CuttingDistributionItems set StyleQtyReceive=coalesce(StyleQtyReceive,0)+?, ItemReceiveQuantity=coalesce(ItemReceiveQuantity,0)+?, ItemReceiveWeight=coalesce(ItemReceiveWeight,0)+?, ItemReceiveSize=coalesce(ItemReceiveSize,0)+?, ItemReturnQuantity=coalesce(ItemReturnQuantity,0)+?, ItemReturnWeight=coalesce(ItemReturnWeight,0)+?, ItemReturnSize=coalesce(ItemReturnSize,0)+?, ItemWastageQuantity=coalesce(ItemWastageQuantity,0)+?, ItemWastageWeight=coalesce(ItemWastageWeight,0)+?, ItemWastageSize=coalesce(ItemWastageSize,0)+? Where CuttingDistributionID=? and StyleNo=? and ItemID=?;"

        Conn.Open()
        Try
            ' Each grid row runs its own insert and update. No transaction wraps the loop, so if a
            ' row fails, the rows already executed stay saved.
            For j As Integer = 0 To DataGridView1.Rows.Count - 1
                ' Clearing is needed because the same command is reused for every row.
                cmd.Parameters.Clear()

                cmd.Parameters.AddWithValue("@CuttingDistributionID", TextBoxDistributionID.Text)
                cmd.Parameters.AddWithValue("@StyleNo", CellParam(DataGridView1.Item("dgvStyleNo", j).Value))
                cmd.Parameters.AddWithValue("@BuyerProposedDeliveryDate", CellParam(DataGridView1.Item("BuyerProposedDeliveryDate", j).Value))
                ' The receive record's StyleQty column takes the grid's StyleQtyReceive cell, the
                ' same value that is added to the total below.
                cmd.Parameters.AddWithValue("@StyleQty", Val(DataGridView1.Item("StyleQtyReceive", j).Value))
                cmd.Parameters.AddWithValue("@ItemID", CellParam(DataGridView1.Item("ItemID", j).Value))
                ' Val reads the leading number of the cell's text: "12.5kg" gives 12.5, and text
                ' with no leading digits gives 0.
                cmd.Parameters.AddWithValue("@ItemReceiveQuantity", Val(DataGridView1.Item("ItemReceiveQuantity", j).Value))
                cmd.Parameters.AddWithValue("@ItemReceiveWeight", Val(DataGridView1.Item("ItemReceiveWeight", j).Value))
                cmd.Parameters.AddWithValue("@ItemReceiveSize", Val(DataGridView1.Item("ItemReceiveSize", j).Value))
                cmd.Parameters.AddWithValue("@ItemReturnQuantity", Val(DataGridView1.Item("ItemReturnQuantity", j).Value))
                cmd.Parameters.AddWithValue("@ItemReturnWeight", Val(DataGridView1.Item("ItemReturnWeight", j).Value))
                cmd.Parameters.AddWithValue("@ItemReturnSize", Val(DataGridView1.Item("ItemReturnSize", j).Value))
                cmd.Parameters.AddWithValue("@ItemWastageQuantity", Val(DataGridView1.Item("ItemWastageQuantity", j).Value))
                cmd.Parameters.AddWithValue("@ItemWastageWeight", Val(DataGridView1.Item("ItemWastageWeight", j).Value))
                cmd.Parameters.AddWithValue("@ItemWastageSize", Val(DataGridView1.Item("ItemWastageSize", j).Value))
                cmd.Parameters.AddWithValue("@Note", TextBoxNote.Text)
                cmd.Parameters.AddWithValue("@EntryBy", CellParam(UserName))

                ' The update's values repeat the insert's figures, so the totals grow by exactly
                ' what was just recorded.
                cmd.Parameters.AddWithValue("@StyleQtyReceiveAdd", Val(DataGridView1.Item("StyleQtyReceive", j).Value))
                cmd.Parameters.AddWithValue("@ItemReceiveQuantityAdd", Val(DataGridView1.Item("ItemReceiveQuantity", j).Value))
                cmd.Parameters.AddWithValue("@ItemReceiveWeightAdd", Val(DataGridView1.Item("ItemReceiveWeight", j).Value))
                cmd.Parameters.AddWithValue("@ItemReceiveSizeAdd", Val(DataGridView1.Item("ItemReceiveSize", j).Value))
                cmd.Parameters.AddWithValue("@ItemReturnQuantityAdd", Val(DataGridView1.Item("ItemReturnQuantity", j).Value))
                cmd.Parameters.AddWithValue("@ItemReturnWeightAdd", Val(DataGridView1.Item("ItemReturnWeight", j).Value))
                cmd.Parameters.AddWithValue("@ItemReturnSizeAdd", Val(DataGridView1.Item("ItemReturnSize", j).Value))
                cmd.Parameters.AddWithValue("@ItemWastageQuantityAdd", Val(DataGridView1.Item("ItemWastageQuantity", j).Value))
                cmd.Parameters.AddWithValue("@ItemWastageWeightAdd", Val(DataGridView1.Item("ItemWastageWeight", j).Value))
                cmd.Parameters.AddWithValue("@ItemWastageSizeAdd", Val(DataGridView1.Item("ItemWastageSize", j).Value))
                ' These three key values tie the update to the distribution line with the same ID,
                ' style and item as this grid row.
                cmd.Parameters.AddWithValue("@WhereCuttingDistributionID", TextBoxDistributionID.Text)
                cmd.Parameters.AddWithValue("@WhereStyleNo", CellParam(DataGridView1.Item("dgvStyleNo", j).Value))
                cmd.Parameters.AddWithValue("@WhereItemID", CellParam(DataGridView1.Item("ItemID", j).Value))

                RowCount = RowCount + cmd.ExecuteNonQuery()
            Next
        Catch ex As Exception
            ' The connection is closed before leaving, so the next Conn.Open() does not fail on an
            ' open connection.
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show("Record Saved.", belnelor)

        ' Refreshes DataGridView2 using the current From/To pickers.
        LoadRecords()

    End Sub

    ''' <summary>
    ''' Turns Nothing or DBNull into an empty string, so AddWithValue always receives a value it can
    ''' type.
    ''' </summary>
    Private Shared Function CellParam(ByVal value As Object) As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return value
    End Function
    Private Sub LoadRecords()
        ' The upper bound joins the To date with 23:59:59.999, so entries made at any time on that
        ' day match. Both dates are put into the SQL as text in the current culture's date format.
        ' distinct merges rows with the same ID, time, note and user. Rows from one save whose
        ' getdate() values differ still show up separately.
        SqlText = "select distinct [CuttingDistributionID],[EntryOn],[Note],[EntryBy] from [scm_CuttingDistributionReceiveItems] Where EntryOn>='" & DateTimePickerDateFrom.Value.Date & "' and EntryOn<='" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.999") & "'"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)

        da.SelectCommand = cmd
        If ds.Tables("CuttingEntryRecords") IsNot Nothing Then ds.Tables("CuttingEntryRecords").Clear()
        da.Fill(ds, "CuttingEntryRecords")

        DataGridView2.Rows.Clear()
        Dim dtSCMRecord As DataTable = ds.Tables("CuttingEntryRecords")
        Dim counter As Integer = 0
        ' counter always equals i, because exactly one grid row is added per loop pass.
        For i As Integer = 0 To dtSCMRecord.Rows.Count - 1
            DataGridView2.Rows.Add()
            DataGridView2.Item("CuttingDistributionID", counter).Value = dtSCMRecord.Rows(i)("CuttingDistributionID")
            DataGridView2.Item("EntryOn", counter).Value = dtSCMRecord.Rows(i)("EntryOn")
            DataGridView2.Item("EntryBy", counter).Value = dtSCMRecord.Rows(i)("EntryBy")
            DataGridView2.Item("Note", counter).Value = dtSCMRecord.Rows(i)("Note")
            counter = counter + 1
        Next
        dtSCMRecord = Nothing

    End Sub

    Private Sub ButtonShowCollectionRecords_Click(sender As Object, e As EventArgs) Handles ButtonShowCollectionRecords.Click
        LoadRecords()
    End Sub

    Private Sub ButtonShowCollectionReport_Click(sender As Object, e As EventArgs)
        ' The To date gets an end-of-day time and is converted to DateTime for the DateTo
        ' parameter.
        ShowCuttingEntryReport("", DateTimePickerDateFrom.Value.Date, DateTimePickerDateTo.Value.Date & " 23:59:59.999")

    End Sub

    Private Sub ShowCuttingEntryReport(ByVal CuttingID As String, ByVal DateFrom As DateTime, ByVal DateTo As DateTime)
        Try

            ' The order of assignments sets priority. A given ID selects that distribution only.
            ' An empty ID lists status-1 distributions entered by the current user in the range.
            ' An empty ID for an Administrator drops the user filter. Each later match overwrites
            ' the text before it.
            SqlText = "select * from scm_CuttingDistribution as d inner join scm_CuttingDistributionItems as i on d.CuttingDistributionId=i.CuttingDistributionId Where d.CuttingDistributionID='" & Replace(CuttingID, "'", "''") & "'"

            If (CuttingID = "") Then
                SqlText = "select * from scm_CuttingDistribution as d inner join scm_CuttingDistributionItems as i on d.CuttingDistributionId=i.CuttingDistributionId where DistributionStatus=1 and EntryBy='" & Replace(UserName, "'", "''") & "' and EntryOn>='" & DateFrom & "' and EntryOn<='" & DateTo & "'"
            End If

            If (CuttingID = "" And UserType = "Administrator") Then
                SqlText = "select * from scm_CuttingDistribution as d inner join scm_CuttingDistributionItems as i on d.CuttingDistributionId=i.CuttingDistributionId where DistributionStatus=1 and EntryOn>='" & DateFrom & "' and EntryOn<='" & DateTo & "'"
            End If

            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            If ds.Tables("Report") IsNot Nothing Then ds.Tables("Report").Clear()
            da.Fill(ds, "Report")

            Dim CrReport As New CrystalDecisions.CrystalReports.Engine.ReportDocument

            ' The report file is loaded from the Reports folder under ResourcePath and bound to
            ' the rows just filled.
            CrReport.Load(ResourcePath & "\Reports\CrystalReport_scm_CuttingDistribution.rpt")
            CrReport.SetDataSource(ds.Tables("Report"))
            ' The date parameters show the range passed in, not the entry dates of the rows.
            CrReport.SetParameterValue("DateFrom", DateFrom)
            CrReport.SetParameterValue("DateTo", DateTo)
            CrReport.SetParameterValue("UserName", UserName)
            CrReport.SetParameterValue("Company", companyTitle)

            ' The viewer opens as a maximized child of this form's MDI parent.
            Dim frmReport As New Report
            frmReport.CrystalReportViewer1.ReportSource = CrReport
            frmReport.MdiParent = Me.MdiParent
            frmReport.WindowState = FormWindowState.Maximized
            frmReport.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ButtonShowCuttingEntry_Click(sender As Object, e As EventArgs) Handles ButtonShowCuttingEntry.Click
    End Sub

    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        ' A header click gives row index -1, which has no data cell.
        If e.RowIndex < 0 Then Exit Sub
        TextBoxCuttingDistributionID.Text = DataGridView2.Item("CuttingDistributionID", e.RowIndex).Value
    End Sub

    Private Sub ButtonDistributionID_Click(sender As Object, e As EventArgs) Handles ButtonDistributionID.Click
        Dim frm As New FormGeneralSearch
        ' Clearing first means a value left over from an earlier search is never read back by the
        ' GotFocus handler.
        gSearchValue = ""
        ' The query lists status-1 distributions entered from the start of the From day to the end
        ' of the To day.
        SqlText = "select * from scm_CuttingDistribution Where DistributionStatus=1 and EntryOn>='" & DTPFrom.Value.Date & "' and EntryOn<='" & CDate(DTPTo.Value.Date & " 23:59:59.999") & "'"
        frm.PassQuery(SqlText)

    End Sub

    Private Sub ButtonDistributionID_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonDistributionID.GotFocus
        ' Without a pick from the search the distribution ID is left as it is.
        If gSearchValue = "" Then Exit Sub
        ' Appending "#" makes Split return at least one part. Only the text before the first "#"
        ' is used.
        gSearchValue &= "#"
        ' For example, "D-17#Acme" becomes "D-17#Acme#" and yields "D-17". Setting the text fires
        ' TextChanged, which loads that distribution.
        TextBoxDistributionID.Text = gSearchValue.Split("#"c)(0)
        ' Clearing the value stops the same pick from being applied again the next time the button
        ' gets focus.
        gSearchValue = ""

        If TextBoxDistributionID.Text <> "" Then TextBoxDistributionID.Focus()

    End Sub

    Private Sub ShowDistributionDetails(ByVal DistributionID As String)
        Try

            ' The subquery looks up each line's item name by matching ItemCode to ItemID. The
            ' distribution ID is a bound parameter, so quotes in typed text are passed as data.
            SqlText = "select *, (select ItemName from scm_Items Where ItemCode=ItemID) as ItemName from scm_CuttingDistribution d inner join scm_CuttingDistributionItems i on d.CuttingDistributionID=i.CuttingDistributionID Where d.CuttingDistributionID=?"

            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@DistributionID", DistributionID)
            da.SelectCommand = cmd
            ' Constraint checking is turned off before Fill, so the joined rows load without the
            ' dataset checking its constraints.
            ds.EnforceConstraints = False
            If ds.Tables("ExitsingRecords") IsNot Nothing Then ds.Tables("ExitsingRecords").Clear()
            da.Fill(ds, "ExitsingRecords")

            ' The grid is cleared even when no rows match, so an unknown or partly typed ID leaves
            ' it empty.
            DataGridView1.Rows.Clear()
            If ds.Tables("ExitsingRecords").Rows.Count > 0 Then
                Dim dtExitsing As DataTable

                dtExitsing = ds.Tables("ExitsingRecords")

                ' The employee comes from the first joined row. Because setting this text fires
                ' TextChanged, the employee name is looked up next.
                TextBoxEmployeeID.Text = dtExitsing.Rows(0)("EmployeeID")

                For i As Integer = 0 To dtExitsing.Rows.Count - 1
                    DataGridView1.Rows.Add()

                    DataGridView1.Item("dgvStyleNo", i).Value = dtExitsing.Rows(i)("StyleNo")
                    DataGridView1.Item("BuyerProposedDeliveryDate", i).Value = dtExitsing.Rows(i)("BuyerProposedDeliveryDate")
                    DataGridView1.Item("StyleQty", i).Value = dtExitsing.Rows(i)("StyleQty")
                    DataGridView1.Item("dgvWorkType", i).Value = dtExitsing.Rows(i)("WorkType")
                    DataGridView1.Item("dgvWorkBy", i).Value = dtExitsing.Rows(i)("WorkBy")
                    DataGridView1.Item("dgvInstrumentUsed", i).Value = dtExitsing.Rows(i)("InstrumentUsed")
                    DataGridView1.Item("ItemID", i).Value = dtExitsing.Rows(i)("ItemID")
                    DataGridView1.Item("dgvChallanNo", i).Value = dtExitsing.Rows(i)("ChallanNo")
                    DataGridView1.Item("ItemName", i).Value = dtExitsing.Rows(i)("ItemName")
                    DataGridView1.Item("DistributionDate", i).Value = dtExitsing.Rows(i)("DistributionDate")
                    DataGridView1.Item("Thikness", i).Value = dtExitsing.Rows(i)("Thikness")
                    DataGridView1.Item("ItemDistributionQuantity", i).Value = dtExitsing.Rows(i)("ItemDistributionQuantity")
                    DataGridView1.Item("ItemDistributionWeight", i).Value = dtExitsing.Rows(i)("ItemDistributionWeight")
                    DataGridView1.Item("ItemDistributionSize", i).Value = dtExitsing.Rows(i)("ItemDistributionSize")
                    DataGridView1.Item("ItemGrade", i).Value = dtExitsing.Rows(i)("ItemGrade")
                    DataGridView1.Item("ItemUnit", i).Value = dtExitsing.Rows(i)("ItemUnit")

                Next
                dtExitsing = Nothing
            End If
        Catch ex As Exception
            ' A failure while loading, such as a null value assigned to the text box, is reported
            ' here and leaves the grid as it was filled so far.
            MessageBox.Show(ex.Message, belnelor)
        End Try

    End Sub

    Private Sub TextBoxDistributionID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxDistributionID.TextChanged
        ' Fires on every keystroke, so each partial ID runs its own query.
        ShowDistributionDetails(TextBoxDistributionID.Text)
    End Sub

    Private Sub TextBoxEmployeeID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxEmployeeID.TextChanged
        ' Quotes in the ID are doubled before it goes into the SQL. The name shows as the member
        ' name and login name joined by "#".
        TextBoxEmployeeName.Text = GetSingleData("Members", "MemberName", "select MemberName + '#' + LoginName as MemberName from Members Where [LoginName]='" & Replace(TextBoxEmployeeID.Text, "'", "''") & "'")
    End Sub

    Private Sub ButtonStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStatus.Click
        ' Passes the DTP range with the To day extended to its last moment.
        SCM_STATUS(DTPFrom.Value.Date, DTPTo.Value.Date & " 23:59:59.999")
    End Sub
End Class
