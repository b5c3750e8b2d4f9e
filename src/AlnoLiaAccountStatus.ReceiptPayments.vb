' Shows a receipts-and-payments statement for one module over a chosen date range. On load, the
' form is maximized, the shared dataset is cleared, and the invoice report is loaded into oRpt
' only for module "P". The button sets the captions and runs a stored procedure into the shared
' dataset. It then splits the returned rows into a receipts grid totalled on DebitAmount and a
' payments grid totalled on CreditAmount.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class AlnoLiaAccountStatus
    Inherits System.Windows.Forms.Form

    Private Sub AlnoLiaAccountStatus_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized
        ' Removing every table here means the first fill after load creates
        ' "AlnoLiaReceiptPayment" afresh rather than finding an old one.
        ds.Tables.Clear()


        ' Any other module code leaves oRpt without a report loaded here.
        If TextBoxModule.Text = "P" Then
            oRpt.Load(ResourcePath & "\Reports\CrystalReportPMS_IPD_Invoice.rpt")
        End If

    End Sub



    Private Sub ButtonReceiptPayment_Click(sender As Object, e As EventArgs) Handles ButtonReceiptPayment.Click
        Text = "Receipts & Payments"
        LabelModuleName.Text = GetModuleName(TextBoxModule.Text) & " - Receipts & Payments"
        Label1.Text = "Receipts"
        Label2.Text = "Payments"
        ' The end date is the chosen day with " 23:59:59.000" appended, so entries made at any
        ' time on that last day fall inside the range.
        AlnoLiaAccountsReceiptPayments(DateTimePickerDateFrom.Value.Date, DateTimePickerDateTo.Value.Date & " 23:59:59.000", TextBoxModule.Text)

        ' The detail grids are emptied after the summary reloads, so no detail rows from an
        ' earlier selection stay beside the new figures.
        DataGridView1D.Rows.Clear()
        DataGridView2D.Rows.Clear()
    End Sub

    Private Sub AlnoLiaAccountsReceiptPayments(DateFrom As DateTime, DateTo As DateTime, ModuleName As String)

        Try
            Dim Total As Double = 0
            DataGridView1.Rows.Clear()
            DataGridView2.Rows.Clear()
            LabelBeginingBalance.Text = ""
            LabelClosingBalance.Text = ""
            ' OleDb binds "?" placeholders by position, not by name, so the three AddWithValue
            ' calls below must keep the procedure's parameter order; the "@" names are only
            ' labels.
            SqlText = "exec [spAlnoLiaAccountsReceiptPayments] ?,?,?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@DateFrom", DateFrom)
            cmd.Parameters.AddWithValue("@DateTo", DateTo)
            cmd.Parameters.AddWithValue("@ModuleName", ModuleName)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            ' Fill appends to an existing table, so old rows are cleared first; otherwise each
            ' click would add the new results to the previous ones.
            If ds.Tables.Item("AlnoLiaReceiptPayment") IsNot Nothing Then
                ds.Tables("AlnoLiaReceiptPayment").Clear()
            End If
            da.Fill(ds, "AlnoLiaReceiptPayment")
            Total = 0
            With ds.Tables("AlnoLiaReceiptPayment")
                For j As Integer = 0 To .Rows.Count - 1 Step 1
                    ' Rows whose AccountCode is "Balance" are left out of both grids and both
                    ' totals.
                    If .Rows(j).Item("AccountGroup") = "Receipts" And .Rows(j).Item("AccountCode") <> "Balance" Then
                        DataGridView1.Rows.Add()
                        ' Rows.Add appends at the end, so Rows.Count - 1 addresses the row just
                        ' added.
                        DataGridView1("AccountName1", DataGridView1.Rows.Count - 1).Value = .Rows(j).Item("AccountName")
                        DataGridView1("Date1", DataGridView1.Rows.Count - 1).Value = CDate(.Rows(j).Item("EntryOn"))
                        DataGridView1("Qty1", DataGridView1.Rows.Count - 1).Value = .Rows(j).Item("EntryBy")
                        DataGridView1("Amount1", DataGridView1.Rows.Count - 1).Value = .Rows(j).Item("DebitAmount")
                        Total = Total + .Rows(j).Item("DebitAmount")
                    End If
                Next
            End With
            ' Math.Round uses round-half-to-even, so receipts of 100.5 and 49.125 total 149.625
            ' and display as 149.62.
            TextBoxTotalAmount1.Text = Math.Round(Total, 2)


            Total = 0
            With ds.Tables("AlnoLiaReceiptPayment")
                For j As Integer = 0 To .Rows.Count - 1 Step 1
                    ' This second pass over the same rows takes CreditAmount rather than
                    ' DebitAmount.
                    If .Rows(j).Item("AccountGroup") = "Payments" And .Rows(j).Item("AccountCode") <> "Balance" Then
                        DataGridView2.Rows.Add()
                        DataGridView2("AccountName2", DataGridView2.Rows.Count - 1).Value = .Rows(j).Item("AccountName")
                        DataGridView2("Date2", DataGridView2.Rows.Count - 1).Value = CDate(.Rows(j).Item("EntryOn"))
                        DataGridView2("Qty2", DataGridView2.Rows.Count - 1).Value = .Rows(j).Item("EntryBy")
                        DataGridView2("Amount2", DataGridView2.Rows.Count - 1).Value = .Rows(j).Item("CreditAmount")
                        Total = Total + .Rows(j).Item("CreditAmount")
                    End If
                Next
            End With
            TextBoxTotalAmount2.Text = Math.Round(Total, 2)

        Catch ex As Exception
            ' The total boxes are set only after their loops finish, so after an error they keep
            ' the previous run's figures while the grids may already be cleared.
            MessageBox.Show(ex.Message, belnelor)
        End Try

    End Sub

    ''' <summary>
    ''' The module's name for its code in TextBoxModule, as the accounts menus set it: I, P, H, ST,
    ''' HR, A or S.
    ''' </summary>
    Private Function GetModuleName(ByVal ModuleCode As String) As String
        ' A code not listed is returned unchanged, so "X" makes the caption "X - Receipts &
        ' Payments".
        Select Case ModuleCode
            Case "I" : Return "Inventory Management"
            Case "P" : Return "Patient Management"
            Case "H" : Return "Hotel Management"
            Case "ST" : Return "Student Management"
            Case "HR" : Return "Office Management"
            Case "A" : Return "Airline Management"
            Case "S" : Return "SCM"
            Case Else : Return ModuleCode
        End Select
    End Function
End Class
