' The form lists the Hotel Management reports the current user may run, then runs the selected
' report's query over a date-time range and shows the result in a Crystal Reports viewer. On load,
' a query chosen by UserType fills a dataset table. Those rows are filtered again by
' UserReportAccess and copied into the grid. The selected grid row's ReportName is stored in
' Me.Text, and ButtonShowReport_Click compares that caption with fixed strings to pick both the
' SQL and the .rpt file, so report names must match those strings exactly.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio
Imports CrystalDecisions.CrystalReports.Engine
Public Class FilterHotelManagement
    ''' <summary>
    ''' Each value joins a date picker with a separate time picker, and is sent both as a query
    ''' parameter and as a report parameter.
    ''' </summary>
    Dim FromDateTime, ToDateTime As DateTime
    ''' <summary>
    ''' Title of the report chosen in the list.
    ''' </summary>
    Dim ERPReportTitle As String = ""
    Private Sub ButtonShowReport_Click(sender As Object, e As EventArgs) Handles ButtonShowReport.Click
        ' An empty grid means the user has no report to run.
        If DataGridView1.Rows.Count < 1 Then
            MessageBox.Show("No Report To Show.")
            Exit Sub
        End If
        SingleQuoteReplace(Me)
        ' The date part and the time part are joined as text and parsed back by CDate under the
        ' current culture; for example, a picked day with a time of 08:30:00 gives that day at
        ' 08:30.
        FromDateTime = CDate(DTPFrom.Value.Date.ToShortDateString + " " + DateTimePickerTimeFrom.Value.ToLongTimeString())
        ToDateTime = CDate(DTPTo.Value.Date.ToShortDateString + " " + DateTimePickerTimeTo.Value.ToLongTimeString())
        ' This is the default query, kept when the caption matches none of the names below.
        SqlText = "Select RoomCode, CheckedInDate, PaymentOn, PaymentAmount, PaymentType, PaymentDetails, EntryBy, EntryOn  from Hotel_Reservation_Payments Where PaymentOn>=? and PaymentOn<=?"
        If Me.Text = "Hotel Reservation Payment" Then
            SqlText = "Select RoomCode, CheckedInDate, PaymentOn, PaymentAmount, PaymentType, PaymentDetails, EntryBy, EntryOn  from Hotel_Reservation_Payments Where PaymentOn>=? and PaymentOn<=?"
        End If
        If Me.Text = "Hotel Reservation Deleted" Then
            ' Payments are matched to deleted reservations by the shared deleteOn timestamp, and
            ' the room display name is read by a correlated subquery.
            SqlText = "select *, (select RoomDisplayName from Hotel_Rooms Where RoomCode=h.RoomCode) as RoomDisplayName from Hotel_Reservation_deleted h left outer join Hotel_Reservation_payments_deleted hp on h.deleteOn=hp.deleteOn Where h.DeleteOn>=? and h.DeleteOn<=?"
        End If

        If Me.Text = "Hotel Food Sales" Then
            ' Voided sales (status 'V') are excluded, BETWEEN includes both ends, and each Over()
            ' sum repeats the grand total on every row.
            SqlText = "SELECT  SI.INVOICE_NUMBER, SI.SALES_DATE, SALES_PERSON, " +
        "S.VAT, S.SERVICE_CHARGE, S.DISCOUNT_TYPE, S.DISCOUNT, S.GUEST_NUMBER, " +
        "S.AMOUNT_GIVEN,S.CASH_AMOUNT,S.CARD_AMOUNT,S.CHECK_AMOUNT, " +
        "sum(CASH_AMOUNT) Over() as TOTAL_CASH_AMOUNT," +
        "sum(CARD_AMOUNT) Over() as TOTAL_CARD_AMOUNT, " +
        "sum(CHECK_AMOUNT) Over() as TOTAL_CHECK_AMOUNT, " +
        "SI.ITEM_CODE, SI.QTY, SI.AMT, (SI.QTY * SI.AMT) TOTAL, P.FOOD_NAME as PRODUCT_NAME, p.FOOD_CATEGORY as PRODUCT_CATEGORY, " + _
        " p.FOOD_MEAL_SAVINGS as PRODUCT_MEAL_SAVINGS " + _
        "FROM	(SELECT * FROM Hotel_Restaurant_Sales WHERE SALES_STATUS <> 'V' AND SALES_DATE BETWEEN ? AND ?) S" + _
        "	INNER JOIN Hotel_Restaurant_SalesItems as SI ON S.SALES_DATE=SI.SALES_DATE AND S.INVOICE_NUMBER=SI.INVOICE_NUMBER " + _
        "LEFT OUTER JOIN Hotel_Restaurant_Foods P ON SI.ITEM_CODE = P.FOOD_CODE"
        End If

        Cursor = Cursors.WaitCursor

        Try
            cmd = New OleDbCommand(SqlText, Conn)
            ' OleDb binds "?" placeholders by position, so the names are ignored and the from
            ' value must be added before the to value.
            cmd.Parameters.AddWithValue("@DateFrom", FromDateTime)
            cmd.Parameters.AddWithValue("@DateTo", ToDateTime)
            da.SelectCommand = cmd
            ' Constraints are switched off because the same dataset is refilled with differently
            ' shaped results.
            ds.EnforceConstraints = False

            ' Without this Clear, Fill would append the new rows to those left from an earlier
            ' run.
            If ds.Tables("Reports") IsNot Nothing Then
                ds.Tables("Reports").Clear()
            End If
            da.Fill(ds, "Reports")
            If ds.Tables("Reports").Rows.Count < 1 Then
                Cursor = Cursors.Default
                MessageBox.Show("There is no record", "Belnelor")
                Exit Sub
            End If
        Catch ex As OleDb.OleDbException
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try


        ' The document is declared outside the Try so that the Catch can close and dispose it.
        Dim RPT As ReportDocument = Nothing
        Try
            RPT = New ReportDocument()
            ' If the caption matches none of these names, no .rpt file is loaded.
            If Me.Text = "Hotel Reservation Payment" Then
                RPT.Load(ResourcePath + "\Reports\CrystalReportHotelReservationPayment.rpt")
            End If
            If Me.Text = "Hotel Reservation Deleted" Then
                RPT.Load(ResourcePath + "\Reports\CrystalReportHotelReservationDeleted.rpt")
            End If
            If Me.Text = "Hotel Food Sales" Then
                RPT.Load(ResourcePath + "\Reports\CrystalReportHotelFoodSales.rpt")
            End If

            RPT.SetDataSource(ds.Tables("Reports"))
            ' These parameter names must exist in each loaded .rpt file.
            RPT.SetParameterValue("DateFrom", FromDateTime)
            RPT.SetParameterValue("DateTo", ToDateTime)
            RPT.SetParameterValue("Company", CompanyName)
            Dim frmReport As New Report()
            frmReport.CrystalReportViewer1.ReportSource = RPT
            frmReport.CrystalReportViewer1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
            frmReport.CrystalReportViewer1.Refresh()
            frmReport.WindowState = FormWindowState.Maximized
            frmReport.MdiParent = Me.MdiParent
            frmReport.Show()
            ' The table is emptied after the viewer is shown, so the next run starts empty.
            ds.Tables("Reports").Clear()
        Catch ex As Exception
            If RPT IsNot Nothing Then
                RPT.Close()
                RPT.Dispose()
            End If
            MessageBox.Show(ex.Message)
        End Try
        Cursor = Cursors.Default
    End Sub

    Private Sub FilterHotelManagement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' Only the from time is reset to midnight; the to time keeps its picker's value.
        DateTimePickerTimeFrom.Value = DateTime.Parse("00:00:00 AM")

        ' Administrators see every active report, Advance Users see those not marked
        ' Administrator, and everyone else sees only those marked Normal User.
        If UserType = "Administrator" Then
            SqlText = "SELECT [ReportName],[ReportTitle],[ReportActive],[ReportOrder],[ReportForModule],[ReportVisiableFor] FROM [AlnoLiaReports] Where ReportActive='True' and ReportForModule='Hotel Management' order by ReportOrder"
        ElseIf UserType = "Advance User" Then
            SqlText = "SELECT [ReportName],[ReportTitle],[ReportActive],[ReportOrder],[ReportForModule],[ReportVisiableFor] FROM [AlnoLiaReports] Where ReportActive='True' And ReportVisiableFor<>'Administrator' and ReportForModule='Hotel Management' order by ReportOrder"
        Else
            SqlText = "SELECT [ReportName],[ReportTitle],[ReportActive],[ReportOrder],[ReportForModule],[ReportVisiableFor] FROM [AlnoLiaReports] Where ReportActive='True' And ReportVisiableFor='Normal User' and ReportForModule='Hotel Management' order by ReportOrder"
        End If

        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd

        If ds.Tables("HotelManagementReports") IsNot Nothing Then
            ds.Tables("HotelManagementReports").Clear()
        End If
        da.Fill(ds, "HotelManagementReports")
        If ds.Tables("HotelManagementReports").Rows.Count > 0 Then
            Dim i, j As Integer
            DataGridView1.Rows.Clear()
            With ds.Tables("HotelManagementReports")
                For i = 0 To .Rows.Count - 1
                    ' j counts the rows added to the grid, so it is separate from the table index
                    ' i; if only table rows 0 and 2 pass, they become grid rows 0 and 1.
                    If (UserReportAccess.IndexOf(.Rows(i)("ReportName")) <> -1) Then
                        DataGridView1.Rows.Add()
                        DataGridView1("ReportName", j).Value = .Rows(i)("ReportName")
                        DataGridView1("ReportTitle", j).Value = .Rows(i)("ReportTitle")
                        j = j + 1
                    End If
                Next
            End With
            If DataGridView1.Rows.Count > 0 Then
                ' The first allowed report becomes the caption, which the show-report handler uses
                ' until the selection changes.
                Me.Text = DataGridView1("ReportName", 0).Value
            End If
        End If

        ' Every date and time control is made visible, whichever report is chosen.
        RedesignControls()
        If DataGridView1.Rows.Count > 0 Then
            ERPReportTitle = DataGridView1("ReportTitle", 0).Value
        Else
            ERPReportTitle = ""
        End If

    End Sub

    Private Sub RedesignControls()
        LabelDateFrom.Visible = True
        DTPFrom.Visible = True
        DateTimePickerTimeFrom.Visible = True
        LabelDateTo.Visible = True
        DTPTo.Visible = True
        DateTimePickerTimeTo.Visible = True
    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.CurrentRow.Index < 0 Then Exit Sub
        ' The caption is what ButtonShowReport_Click later compares to pick the query and the .rpt
        ' file.
        Me.Text = DataGridView1("ReportName", DataGridView1.CurrentRow.Index).Value
        ERPReportTitle = DataGridView1("ReportTitle", DataGridView1.CurrentRow.Index).Value
        RedesignControls()
    End Sub
End Class
