' Shows four progress lists over a window that runs from a chosen start date and time up to the
' database server's current time: registration payments, accommodation payments, expenses and
' generated reports, each with its totals. Loading the form starts a timer, and each tick or
' Refresh click runs VerifyProgress. VerifyProgress empties every grid, then calls the loader for
' each ticked section. Every loader reuses the shared SqlText, cmd, da, ds and Conn and the single
' dataset table "ProgressTrack", so the loaders must run one after another.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Public Class PMS_TrackProgress
    Private Sub FormPatientManagementTrackProgress_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' Only the time of day is read from this picker later, so midnight makes the default
        ' window start at the beginning of the day chosen in DTPFrom.
        DateTimePickerTimeFrom.Value = DateTime.Parse("00:00:00 AM")
        ' From here on, each tick rebuilds the enabled sections without user action.
        Timer1.Enabled = True
    End Sub

    Private Sub ShowRegistrationPaymentProgress()
        ' The window SUM() OVER() puts the grand total on every returned row, which is why the
        ' total label can read it from the first row. The ? placeholder is bound by position, so
        ' the parameter name is not used for matching.
        SqlText = "select TrackNumber, PaymentOn, PaymentAmount, EntryBy,sum(PaymentAmount)over() as TotalPayment from RegistrationPayments where PaymentOn>=? and PaymentOn<=getdate()"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        ' The date comes from DTPFrom and the time from DateTimePickerTimeFrom. For example, a
        ' chosen day plus 08:30:00 AM becomes 8:30 on that day. CDate parses the joined text with
        ' the current culture's date format.
        cmd.Parameters.AddWithValue("@FromDate", CDate(DTPFrom.Value.Date & " " & DateTimePickerTimeFrom.Value.ToLongTimeString))
        da.SelectCommand = cmd

        ' Fill appends to an existing table, so clearing it stops rows from an earlier loader or
        ' tick from being added again.
        If ds.Tables("ProgressTrack") IsNot Nothing Then
            ds.Tables("ProgressTrack").Clear()
        End If

        da.Fill(ds, "ProgressTrack")
        Dim DT As DataTable
        DT = ds.Tables("ProgressTrack")

        Dim j As Integer = 0
        ' Each row is appended and then filled by column name, so the grid's column names must
        ' match the query's column aliases.
        For i = 0 To DT.Rows.Count - 1
            DataGridViewPaymentProgress.Rows.Add()
            DataGridViewPaymentProgress.Item("TrackNumber", j).Value = DT.Rows(i)("TrackNumber")
            DataGridViewPaymentProgress.Item("PaymentOn", j).Value = DT.Rows(i)("PaymentOn")
            DataGridViewPaymentProgress.Item("PaymentAmount", j).Value = DT.Rows(i)("PaymentAmount")
            DataGridViewPaymentProgress.Item("EntryBy", j).Value = DT.Rows(i)("EntryBy")
            j = j + 1
        Next
        ' When no rows come back, the total label shows zero.
        If DT.Rows.Count > 0 Then
            ' When rows exist, any row carries the same total. The Object value is converted to
            ' text implicitly.
            LabelTotalAmount.Text = DT.Rows(0)("TotalPayment")
        Else
            LabelTotalAmount.Text = 0
        End If

        DT = Nothing
    End Sub
    Private Sub ShowAccommodationPaymentProgress()
        ' TrackNumber is aliased to AccommodationTrack so that it matches the grid column of that
        ' name.
        SqlText = "select TrackNumber as AccommodationTrack, ReceivedOn, Amount, ReceivedBy, sum(Amount) over() as TotalAccommodationAmount from AccommodationPayment where ReceivedOn>=? and ReceivedOn<=getdate()"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@FromDate", CDate(DTPFrom.Value.Date & " " & DateTimePickerTimeFrom.Value.ToLongTimeString))
        da.SelectCommand = cmd

        If ds.Tables("ProgressTrack") IsNot Nothing Then
            ds.Tables("ProgressTrack").Clear()
        End If

        da.Fill(ds, "ProgressTrack")
        Dim DT As DataTable
        DT = ds.Tables("ProgressTrack")

        Dim j As Integer = 0
        For i = 0 To DT.Rows.Count - 1
            DataGridViewTrackAccommodation.Rows.Add()
            DataGridViewTrackAccommodation.Item("AccommodationTrack", j).Value = DT.Rows(i)("AccommodationTrack")
            DataGridViewTrackAccommodation.Item("ReceivedOn", j).Value = DT.Rows(i)("ReceivedOn")
            DataGridViewTrackAccommodation.Item("Amount", j).Value = DT.Rows(i)("Amount")
            DataGridViewTrackAccommodation.Item("ReceivedBy", j).Value = DT.Rows(i)("ReceivedBy")
            j = j + 1
        Next
        If DT.Rows.Count > 0 Then
            LabelTotalAccommodationAmount.Text = DT.Rows(0)("TotalAccommodationAmount")
        Else
            LabelTotalAccommodationAmount.Text = 0
        End If

        DT = Nothing
    End Sub
    Private Sub ShowExpenseProgress()
        ' The window filters on entryon, the time of entry, not on ExpenseDate. An expense dated
        ' earlier but entered inside the window is still listed.
        SqlText = "select ExpenseFor,ExpenseDate, ExpenseAmount, EntryBy as ExpenseEntryBy, sum(ExpenseAmount)over() as TotalExpense from PatientManagementExpenses where entryon>=? and entryon<=getdate()"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@FromDate", CDate(DTPFrom.Value.Date & " " & DateTimePickerTimeFrom.Value.ToLongTimeString))
        da.SelectCommand = cmd

        If ds.Tables("ProgressTrack") IsNot Nothing Then
            ds.Tables("ProgressTrack").Clear()
        End If

        da.Fill(ds, "ProgressTrack")
        Dim DT As DataTable
        DT = ds.Tables("ProgressTrack")

        Dim j As Integer = 0
        For i = 0 To DT.Rows.Count - 1
            DataGridViewTrackExpenses.Rows.Add()
            DataGridViewTrackExpenses.Item("ExpenseFor", j).Value = DT.Rows(i)("ExpenseFor")
            DataGridViewTrackExpenses.Item("ExpenseDate", j).Value = DT.Rows(i)("ExpenseDate")
            DataGridViewTrackExpenses.Item("ExpenseAmount", j).Value = DT.Rows(i)("ExpenseAmount")
            DataGridViewTrackExpenses.Item("ExpenseEntryBy", j).Value = DT.Rows(i)("ExpenseEntryBy")
            j = j + 1
        Next
        If DT.Rows.Count > 0 Then
            LabelTotalExpense.Text = DT.Rows(0)("TotalExpense")
        Else
            LabelTotalExpense.Text = 0
        End If

        DT = Nothing
    End Sub

    Private Sub ShowTrackReportGenerateProgress()
        ' Each scalar subquery returns NULL when no matching report or patient exists. COUNT(*)
        ' OVER() and the CASE sum repeat the total and undelivered counts on every row.
        SqlText = "select (select Name from TestReports where TestReports.Code=GeneratedReports.ReportCode) as ReportName, TrackNumber as ReportTrackNumber,(select PatientName from Patient Where Patient.PatientId=GeneratedReports.PatientID) as PatientName,ReportDeliveryStatus, count(*)Over() as TotalNumberofReport, sum(case when coalesce(ReportDeliveryStatus,'0') in ('0','') then 1 else 0 end)Over() as TotalNumberofUnDeliveredReport from GeneratedReports where entryon>=? and entryon<=getdate()"

        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@FromDate", CDate(DTPFrom.Value.Date & " " & DateTimePickerTimeFrom.Value.ToLongTimeString))
        da.SelectCommand = cmd

        If ds.Tables("ProgressTrack") IsNot Nothing Then
            ds.Tables("ProgressTrack").Clear()
        End If

        da.Fill(ds, "ProgressTrack")
        Dim DT As DataTable
        DT = ds.Tables("ProgressTrack")

        Dim j As Integer = 0
        For i = 0 To DT.Rows.Count - 1
            DataGridViewTrackReportGenerate.Rows.Add()
            DataGridViewTrackReportGenerate.Item("ReportName", j).Value = DT.Rows(i)("ReportName")
            DataGridViewTrackReportGenerate.Item("ReportTrackNumber", j).Value = DT.Rows(i)("ReportTrackNumber")
            DataGridViewTrackReportGenerate.Item("PatientName", j).Value = DT.Rows(i)("PatientName")
            DataGridViewTrackReportGenerate.Item("ReportDeliveryStatus", j).Value = DT.Rows(i)("ReportDeliveryStatus")
            j = j + 1
        Next

        ' All three labels are reset first so that an empty result shows zeros rather than the
        ' previous figures.
        LabelTotalNumberofReport.Text = 0
        LabelUndeliveredReport.Text = 0
        LabelDeliveredReport.Text = 0
        If DT.Rows.Count > 0 Then
            LabelTotalNumberofReport.Text = DT.Rows(0)("TotalNumberofReport")
            LabelUndeliveredReport.Text = DT.Rows(0)("TotalNumberofUnDeliveredReport")
            ' A report is undelivered while its ReportDeliveryStatus is NULL, '0' or '', and
            ' delivered is the rest. Example: 10 reports with 4 not yet delivered shows 4 and 6.
            LabelDeliveredReport.Text = CInt(DT.Rows(0)("TotalNumberofReport")) - CInt(DT.Rows(0)("TotalNumberofUnDeliveredReport"))
        End If

        DT = Nothing
    End Sub


    Private Sub ButtonRefresh_Click(sender As Object, e As EventArgs) Handles ButtonRefresh.Click
        ' A manual refresh takes the same path as a timer tick.
        VerifyProgress()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        VerifyProgress()
    End Sub
    Private Sub VerifyProgress()
        ' Every grid is cleared, ticked or not, because the loaders only append. An unticked
        ' section is left empty, but its total labels keep their last values.
        DataGridViewPaymentProgress.Rows.Clear()
        DataGridViewTrackReportGenerate.Rows.Clear()
        DataGridViewTrackExpenses.Rows.Clear()
        DataGridViewTrackAccommodation.Rows.Clear()

        ' Each loader runs only when its box is ticked. All of them share the same command,
        ' adapter and table, so each must finish before the next one starts.
        If CheckBoxTrackRegistrationPayment.Checked = True Then
            ShowRegistrationPaymentProgress()
        End If

        If CheckBoxTrackReportGenerate.Checked = True Then
            ShowTrackReportGenerateProgress()
        End If
        If CheckBoxTrackExpenses.Checked = True Then
            ShowExpenseProgress()
        End If
        If CheckBoxTrackAccommodationPayment.Checked = True Then
            ShowAccommodationPaymentProgress()
        End If
    End Sub
End Class
