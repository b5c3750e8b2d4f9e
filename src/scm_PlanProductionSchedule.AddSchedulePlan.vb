' Loads a production plan's style rows into the schedule grid and fills each row's quantities,
' dates and placeholder item lists. It also builds '#'-separated item strings for a schedule,
' opens a plan search filtered by entry date, and writes and opens an Excel schedule file.
' AddSchedulePlan and GetItems share the form-level SqlText, cmd, da and ds fields, so each call
' replaces the previous command and clears its own named table before filling it. GetFirstValue
' and ToDateOrNull are self-contained helpers on the shared Conn.
Imports System.Data.OleDb
Imports System.IO
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class scm_PlanProductionSchedule
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends one grid row per result row, starting after any rows already in the grid, so earlier
    ''' plans stay and SN keeps counting. Any error, including a bad date in ToDateOrNull, stops
    ''' filling and is shown in a message box.
    ''' </summary>
    Private Sub AddSchedulePlan(ByVal PlanNo As String)
        Try
            ' The left outer join still returns one row with empty style columns for a plan that
            ' has no styles, so an existing plan always passes the count check below.
            SqlText = "select * from scm_Planning p left outer join scm_PlanningStyles s on p.PlanNo=s.PlanNo Where p.PlanNo=?"
            cmd = New OleDbCommand(SqlText, Conn)
            ' A Nothing plan number is sent as an empty string, which matches no plan rather than
            ' failing the parameter.
            cmd.Parameters.AddWithValue("@PlanNo", If(PlanNo, ""))
            da.SelectCommand = cmd
            ' Fill adds to an existing table, so the table is cleared first; otherwise rows from
            ' the previous plan would be shown again.
            If ds.Tables("ExistingInvoiceRecords") IsNot Nothing Then ds.Tables("ExistingInvoiceRecords").Clear()
            da.Fill(ds, "ExistingInvoiceRecords")
            If ds.Tables("ExistingInvoiceRecords").Rows.Count > 0 Then
                ' The same join is read again with ProductName and StyleCTN looked up per style;
                ' top 1 keeps each subquery to a single value when codes repeat.
                SqlText = "select *,(select top 1 ProductName from scm_Products Where scm_Products.ProductCode=s.ProductCode) as ProductName, (Select top 1 StyleCTN from scm_Styles Where scm_Styles.StyleNo=s.StyleNo) as StyleCTN from scm_Planning p left outer join scm_PlanningStyles s on p.PlanNo=s.PlanNo Where p.PlanNo=?"
                cmd = New OleDbCommand(SqlText, Conn)
                cmd.Parameters.AddWithValue("@PlanNo", If(PlanNo, ""))
                da.SelectCommand = cmd
                If ds.Tables("ExistingInvoiceRecordsFinal") IsNot Nothing Then ds.Tables("ExistingInvoiceRecordsFinal").Clear()
                da.Fill(ds, "ExistingInvoiceRecordsFinal")
                Dim dt As DataTable = ds.Tables("ExistingInvoiceRecordsFinal")

                If dt.Rows.Count = 0 Then
                    Exit Sub
                End If

                Dim i As Integer
                ' i is the grid index being written. With 3 rows already in the grid and 2 result
                ' rows, rows 3 and 4 are filled with SN 4 and 5.
                i = DataGridView1.Rows.Count
                For X As Integer = 0 To ds.Tables("ExistingInvoiceRecordsFinal").Rows.Count - 1 Step 1
                    DataGridView1.Rows.Add()
                    DataGridView1.Item("SN", i).Value = i + 1
                    DataGridView1.Item("PlanNo", i).Value = dt.Rows(X).Item("PlanNo")
                    DataGridView1.Item("BuyerName", i).Value = dt.Rows(X).Item("BuyerName")
                    DataGridView1.Item("OrderNumber", i).Value = dt.Rows(X).Item("OrderNumber")
                    ' GetFirstValue returns an empty string when the order has no sales-order row,
                    ' leaving RefPO blank.
                    DataGridView1.Item("RefPO", i).Value = GetFirstValue("select top 1 RefPO  from scm_SalesOrder Where SalesOrderNumber=?", dt.Rows(X).Item("OrderNumber").ToString())
                    DataGridView1.Item("FileNo", i).Value = dt.Rows(X).Item("FileNo")
                    ' A null date is left empty in the grid so the rest of the row is still filled.
                    DataGridView1.Item("ShipmentDate", i).Value = ToDateOrNull(dt.Rows(X).Item("ShipmentDate"))
                    DataGridView1.Item("StyleNo", i).Value = dt.Rows(X).Item("StyleNo")
                    DataGridView1.Item("dgvProductCode", i).Value = dt.Rows(X).Item("ProductCode")
                    DataGridView1.Item("dgvProductName", i).Value = dt.Rows(X).Item("ProductName")
                    DataGridView1.Item("Qty", i).Value = dt.Rows(X).Item("QTY")
                    DataGridView1.Item("FinishedGoodStock", i).Value = dt.Rows(X).Item("FinishedGoodStock")
                    DataGridView1.Item("ProductionQuantity", i).Value = dt.Rows(X).Item("ProductionQuantity")
                    DataGridView1.Item("BuyerProposedDeliveryDate", i).Value = ToDateOrNull(dt.Rows(X).Item("BuyerProposedDeliveryDate"))
                    DataGridView1.Item("FactoryProposedDeliveryDate", i).Value = ToDateOrNull(dt.Rows(X).Item("FactoryProposedDeliveryDate"))
                    DataGridView1.Item("CTN_DOZ", i).Value = dt.Rows(X).Item("StyleCTN")
                    DataGridView1.Item("CTN", i).Value = dt.Rows(X).Item("CTN")
                    DataGridView1.Item("PONo", i).Value = dt.Rows(X).Item("PONo")
                    DataGridView1.Item("CBM", i).Value = dt.Rows(X).Item("CBM")
                    DataGridView1.Item("PackingLength", i).Value = dt.Rows(X).Item("PackingLength")
                    DataGridView1.Item("PackingHeight", i).Value = dt.Rows(X).Item("PackingHeight")
                    DataGridView1.Item("PackingWidth", i).Value = dt.Rows(X).Item("PackingWidth")
                    DataGridView1.Item("GrossWeight", i).Value = dt.Rows(X).Item("GrossWeight")
                    DataGridView1.Item("NetWeight", i).Value = dt.Rows(X).Item("NetWeight")
                    DataGridView1.Item("RefNo", i).Value = dt.Rows(X).Item("RefNo")
                    ' SUM returns null when nothing is scheduled yet for this plan and style,
                    ' GetFirstValue turns that into "", and Val gives 0.
                    DataGridView1.Item("ProductionQuantityPrevious", i).Value = Val(GetFirstValue("select sum(ScheduleQty) as ScheduleQty from scm_PlanningSchedule Where PlanNo=? and StyleNo=?", dt.Rows(X).Item("PlanNo").ToString(), dt.Rows(X).Item("StyleNo").ToString()))
                    ' Outstanding is planned production minus quantity already scheduled. For
                    ' example, 500 planned and 320 scheduled gives 180.
                    DataGridView1.Item("ProductionQuantityOutstanding", i).Value = Val(dt.Rows(X).Item("ProductionQuantity")) - Val(DataGridView1.Item("ProductionQuantityPrevious", i).Value)
                    ' Both production dates start at the current time for the user to edit.
                    DataGridView1.Item("ProductionStartDate", i).Value = Now
                    DataGridView1.Item("ProductionEndDate", i).Value = Now
                    ' Nine '#' characters match the separator count of one GetItems record with
                    ' ten fields, so an empty list has the same shape as a real one.
                    DataGridView1.Item("CuttingItems", i).Value = "#########"
                    DataGridView1.Item("SwingItems", i).Value = "#########"
                    DataGridView1.Item("FinishingItems", i).Value = "#########"
                    i = i + 1
                Next
                dt = Nothing
                LoadDetails()

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try

    End Sub
    ''' <summary>
    ''' Returns Nothing for Nothing or DBNull so the grid cell stays empty. Any other value goes
    ''' through CDate, which throws on text that is not a date.
    ''' </summary>
    Private Function ToDateOrNull(ByVal Value As Object) As Object
        If Value Is Nothing OrElse IsDBNull(Value) Then Return Nothing
        Return CDate(Value)
    End Function
    ''' <summary>
    ''' Returns the first column of the first row, or "" when there are no rows or the value is
    ''' null, so callers can pass the result to Val. OLE DB binds '?' by position, so Values must
    ''' follow the placeholders' order. The command and adapter are disposed here and leave the
    ''' shared cmd, da and ds untouched.
    ''' </summary>
    Private Function GetFirstValue(ByVal Query As String, ByVal ParamArray Values() As String) As Object
        Using command As New OleDbCommand(Query, Conn)
            For Each Value As String In Values
                command.Parameters.AddWithValue("?", If(Value, ""))
            Next
            Using adapter As New OleDbDataAdapter(command)
                Dim table As New DataTable
                adapter.Fill(table)
                If table.Rows.Count = 0 OrElse IsDBNull(table.Rows(0).Item(0)) Then Return ""
                Return table.Rows(0).Item(0)
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Returns one CRLF-ended line per item row, with fields joined by '#' and a 1-based ordinal
    ''' first. Made-up values give, for example, "1#Zip#100#90#40#5#35#40#36#16". The last five
    ''' quantities go through Val, so a null quantity is written as 0.
    ''' </summary>
    Private Function GetItems(ByVal ScheduleNo As String, ByVal PalnNo As String, ByVal Style As String, ByVal BPDDate As Date, ByVal Department As String) As String
        Try

            Dim st As String = ""
            ' The ? parameters bind by position as ScheduleNo, PlanNo, StyleNo,
            ' BuyerProposedDeliveryDate, DepartmentName. Any new placeholder must be
            ' added in matching order.
            SqlText = "select * from scm_PlanningScheduleItems Where ScheduleNo=? and PlanNo=? and StyleNo=? and BuyerProposedDeliveryDate=? and DepartmentName=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@ScheduleNo", If(ScheduleNo, ""))
            cmd.Parameters.AddWithValue("@PlanNo", If(PalnNo, ""))
            cmd.Parameters.AddWithValue("@StyleNo", If(Style, ""))
            ' The date is bound as a Date, so only rows whose stored value equals it exactly are
            ' returned.
            cmd.Parameters.AddWithValue("@BuyerProposedDeliveryDate", BPDDate)
            cmd.Parameters.AddWithValue("@DepartmentName", If(Department, ""))
            da.SelectCommand = cmd
            If ds.Tables("ExistingScheduleItems") IsNot Nothing Then ds.Tables("ExistingScheduleItems").Clear()
            da.Fill(ds, "ExistingScheduleItems")
            Dim dt As DataTable
            dt = ds.Tables("ExistingScheduleItems")
            For i As Integer = 0 To dt.Rows.Count - 1
                st = st & i + 1 & "#" & dt.Rows(i).Item("ItemName") & "#" & dt.Rows(i).Item("OrderQty") & "#" & dt.Rows(i).Item("ProductionQty") & "#" & dt.Rows(i).Item("ScheduleQty") & "#" & Val(dt.Rows(i).Item("StockQty")) & "#" & Val(dt.Rows(i).Item("NeedQty")) & "#" & Val(dt.Rows(i).Item("TotalRequired")) & "#" & Val(dt.Rows(i).Item("ProductionRequired")) & "#" & Val(dt.Rows(i).Item("ScheduleRequiredQty")) & vbCrLf
            Next
            dt = Nothing
            ' No matching items yields the same placeholder used for new grid rows.
            If st = "" Then Return "#########"
            Return st
        Catch ex As Exception
            ' Any failure also returns the placeholder, so a query error looks the same as an
            ' empty item list.
            Return "#########"
        End Try
    End Function
    ''' <summary>
    ''' Clears the form, then hands the search form a plan query. The range runs from midnight of
    ''' the From date to 23:59:59.999 of the To date, so plans entered on the last day are included.
    ''' The RefPo subquery is matched on each plan's OrderNumber.
    ''' </summary>
    Private Sub ButtonPlanNumber_Click(sender As Object, e As EventArgs) Handles ButtonPlanNumber.Click
        ClearForm()
        Dim frmSearch As New FormGeneralSearch
        gSearchValue = ""
        SqlText = "SELECT [PlanNo],[BuyerName],[PlanningAt],[FileNo],[ShipmentDate],(select top 1 RefPO from scm_SalesOrder Where SalesOrderNumber=OrderNumber) as [RefPo],[OrderNumber],[PreparedBy],[PreparedByDesignation],[CheckedBy],[CheckedByDesignation],[ApprovedBy],[ApprovedByDesignation],[EntryBy],[Currency] FROM [scm_Planning] Where EntryOn>='" & DTPFrom.Value.Date & "' and EntryOn<='" & CDate(DTPTo.Value.Date & " 23:59:59.999") & "'"
        frmSearch.Text = "Plainning_List_" & Now.ToString
        frmSearch.ComboBoxNoofColumns.Text = 7
        frmSearch.PassQuery(SqlText)
    End Sub
    ''' <summary>
    ''' This handler runs on ButtonPrintPreview clicks and needs a schedule number. For schedule
    ''' S-12 the file is C:\Users\Public\Documents\Schedule_S-12.xlsx.
    ''' </summary>
    Private Sub ButtonPrint_Click(sender As Object, e As EventArgs) Handles ButtonPrintPreview.Click
        If TextBoxScheduleNo.Text = "" Then Exit Sub
        Dim FilePath = "C:\Users\Public\Documents\" & "Schedule_" & TextBoxScheduleNo.Text & ".xlsx"
        Try

            If File.Exists(FilePath) Then
                Dim fs As FileStream
                ' Opening with FileShare.None throws if another process still holds the file. The
                ' Catch shows that error, and the file is not regenerated.
                fs = File.Open(FilePath, FileMode.Open, FileAccess.Read, FileShare.None)
                fs.Close()
                fs.Dispose()
                fs = Nothing
            End If
            GenerateExcelFile_ScmPlanSchedule(TextBoxScheduleNo.Text, FilePath)
            ' Excel is started only if the file exists after generation.
            If File.Exists(FilePath) Then
                System.Diagnostics.Process.Start("EXCEL.EXE", FilePath)
            End If

        Catch ex As Exception

            MessageBox.Show(ex.Message, belnelor)

        End Try
    End Sub
End Class
