' Works the return side of accommodation payments: it keeps each row's return within its net pay,
' lists payment records for a date range, filters that list, and prints a return receipt.
' ShowPaymentRecords fills DataGridView3 from AccommodationPaymentMaster. Clicking a cell picks
' the column that the search box filters on. Double-clicking a row header puts its track number in
' TextBoxTrackNumber, which ButtonReturnReceipt passes, with the chosen accommodation source, to
' IPDPaymentReturnReceipt. Both queries share the command, adapter and dataset members with the
' rest of the class.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_AccommodationPayment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every edit in DataGridView1 and rebuilds TextBoxCurrentTotalReturn from the
    ''' CurrentReturn column. Resetting a cell inside this handler raises the event again, which
    ''' then totals once more.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        Try
            Dim CurrentReturn As Double = 0
            TextBoxCurrentTotalReturn.Text = CurrentReturn
            If DataGridView1.Rows.Count = 0 Then
                Exit Sub
            End If
            ' Caps the return at the row's net pay. With NetPay 500, a CurrentReturn of 600
            ' becomes 0 while 400 stays. Val turns blank or non-numeric cells into 0.
            If Val(DataGridView1("NetPay", e.RowIndex).Value) < Val(DataGridView1("CurrentReturn", e.RowIndex).Value) Then DataGridView1("CurrentReturn", e.RowIndex).Value = 0

            TextBoxCurrentTotalReturn.Text = 0
            For k = 0 To DataGridView1.Rows.Count - 1
                CurrentReturn += Val(DataGridView1("CurrentReturn", k).Value)
            Next
            TextBoxCurrentTotalReturn.Text = CurrentReturn
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub
    Private Sub ButtonReturnReceipt_Click(sender As Object, e As EventArgs) Handles ButtonReturnReceipt.Click
        ' The receipt needs an accommodation source; the track number is passed as typed.
        If Me.ComboBoxAccommodationFrom.Text <> "" Then
            IPDPaymentReturnReceipt(Me.TextBoxTrackNumber.Text, Me.ComboBoxAccommodationFrom.Text)
        End If
    End Sub
    Private Sub ButtonPaymentRecords_Click(sender As Object, e As EventArgs) Handles ButtonPaymentRecords.Click
        ' Appending the time makes the implicit conversion back to Date produce an upper bound at
        ' the last moment of the end day, so that whole day is included.
        ShowPaymentRecords(Me.DTPPaymentDateFrom.Value.Date, Me.DTPPaymentDateTo.Value.Date & " 23:59:59.999")
    End Sub
    Private Sub ShowPaymentRecords(DateFrom As Date, DateTo As Date)
        Try
            ' OleDb binds "?" placeholders by position, so the two date parameters must be added
            ' in this order. The nested subqueries look up the patient name through Registration,
            ' and a null PaymentType shows as Cash.
            SqlText = "select TrackNumber, EntryOn, EntryBy, TotalPayment, Note, coalesce(PaymentType,'Cash') as PaymentType, coalesce(PaymentDetails,'') as PaymentDetails, (select PatientName from Patient Where PatientID=(Select PatientID from Registration r Where r.TrackNumber=m.TrackNumber)) as PatientName from AccommodationPaymentMaster m Where EntryOn>=? and EntryOn<=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.Add("@DateFrom", OleDbType.Date).Value = DateFrom
            cmd.Parameters.Add("@DateTo", OleDbType.Date).Value = DateTo
            da.SelectCommand = cmd
            Dim dt As DataTable
            ' Fill adds to an existing table, so the old rows are cleared first, or each search
            ' would stack results.
            If Not ds.Tables("AccommodationAllocation") Is Nothing Then ds.Tables("AccommodationAllocation").Clear()
            da.Fill(ds, "AccommodationAllocation")

            ' The grid is emptied first, so row j in the grid lines up with row j in the table
            ' during the copy.
            Me.DataGridView3.Rows.Clear()
            dt = ds.Tables("AccommodationAllocation")

            For j = 0 To dt.Rows.Count - 1
                Me.DataGridView3.Rows.Add()

                Me.DataGridView3("dgvTrackNumber", j).Value = dt.Rows(j)("TrackNumber")
                Me.DataGridView3("dgvEntryOn", j).Value = dt.Rows(j)("EntryOn")
                Me.DataGridView3("dgvEntryBy", j).Value = dt.Rows(j)("EntryBy")
                Me.DataGridView3("dgvTotalPayment", j).Value = dt.Rows(j)("TotalPayment")
                Me.DataGridView3("dgvNote", j).Value = dt.Rows(j)("Note")
                Me.DataGridView3("dgvPaymentType", j).Value = dt.Rows(j)("PaymentType")
                Me.DataGridView3("dgvPaymentDetails", j).Value = dt.Rows(j)("PaymentDetails")
                Me.DataGridView3("PatientName", j).Value = dt.Rows(j)("PatientName")

            Next
            dt = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
    Private Sub DataGridView3_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView3.CellClick
        If e.RowIndex = -1 Then Exit Sub
        If e.ColumnIndex = -1 Then Exit Sub
        GroupBoxSearch.Text = "Search by - " & DataGridView3.Columns(e.ColumnIndex).HeaderText
        ' Remembers the clicked column for TextBoxSearchValue_TextChanged.
        col = e.ColumnIndex
    End Sub
    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        Dim SearchText As String
        ' Wrapping the upper-cased text in "*" turns Like into a case-insensitive contains test.
        ' For example, "ram" becomes "*RAM*" and matches "Ramesh".
        SearchText = "*" & Me.TextBoxSearchValue.Text.ToUpper & "*"
        Try
            For k = 0 To DataGridView3.Rows.Count - 1
                DataGridView3.Rows(k).Visible = IIf(DataGridView3(col, k).Value.ToString.ToUpper Like SearchText, True, False)
            Next
        Catch ex As ArgumentException
            ' An incomplete pattern, such as an unclosed "[", leaves the rows as they are until
            ' the text forms a valid pattern.
        End Try
    End Sub
    Private Sub DataGridView3_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView3.CellContentClick

    End Sub
    Private Sub DataGridView3_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView3.RowHeaderMouseDoubleClick
        ' Uses the grid's current row rather than the event's row index to pick the track number.
        Me.TextBoxTrackNumber.Text = Me.DataGridView3.Item("dgvTrackNumber", DataGridView3.CurrentRow.Index).Value
    End Sub


    ''' <summary>
    ''' Shows the receipt of the money returned on a track from one accommodation source: its
    ''' negative payment rows, with the amounts shown as returned.
    ''' </summary>
    Private Sub IPDPaymentReturnReceipt(ByVal TrackNumber As String, ByVal AccommodationFrom As String)
        Try
            ' Amount<0 selects only return entries, and negating them prints positive amounts, so
            ' -250 shows as 250. COMPANY_NAME takes the first Company row for the heading.
            ' Parameters bind in order: track number, then source.
            SqlText = "select TrackNumber, AccommodationFrom, ChargeItem, -Amount as ReturnAmount, ReceivedOn, ReceivedBy, Note, (select PatientName from Patient where PatientId=(select PatientID from Registration r where r.TrackNumber=p.TrackNumber)) as PatientName, (select top 1 COMPANY_NAME from Company) as COMPANY_NAME from AccommodationPayment p Where TrackNumber=? and AccommodationFrom=? and Amount<0"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@TrackNumber", TrackNumber)
            cmd.Parameters.AddWithValue("@AccommodationFrom", AccommodationFrom)
            da.SelectCommand = cmd
            ' Cleared before filling so an earlier receipt's rows do not carry over.
            If ds.Tables("IPDPaymentReturn") IsNot Nothing Then ds.Tables("IPDPaymentReturn").Clear()
            da.Fill(ds, "IPDPaymentReturn")
            ' With no return rows, only a message is shown and no report opens.
            If ds.Tables("IPDPaymentReturn").Rows.Count < 1 Then
                MessageBox.Show("No return found", belnelor)
                Exit Sub
            End If
            Dim Receipt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            Receipt.Load(ResourcePath & "\Reports\CrystalReportPMS_IPD_PaymentReturnReceipt.rpt")
            Receipt.SetDataSource(ds.Tables("IPDPaymentReturn"))
            ' The report's Pad parameter follows CheckBoxPad, and UserName records who printed it.
            Receipt.SetParameterValue("Pad", CheckBoxPad.Checked)
            Receipt.SetParameterValue("UserName", UserName)
            Dim ReportForm As New Report
            ReportForm.CrystalReportViewer1.ReportSource = Receipt
            ReportForm.Text = "IPD Payment Return Receipt"
            ReportForm.WindowState = FormWindowState.Maximized
            ' The viewer opens as a child of the same MDI parent as this form.
            ReportForm.MdiParent = Me.MdiParent
            ReportForm.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
End Class
