Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Data.OleDb

Partial Public Class Airline_MailParcel_Payment
    Inherits Form

    ''' <summary>Corporate senders are picked from the corporate customers; the dues list follows the type.</summary>
    Private Sub ComboBoxParcelSenderType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxParcelSenderType.SelectedIndexChanged
        ' The blank first row lets the customer box be left empty, and Union drops duplicate
        ' names; the one ? is bound to the chosen sender type.
        cmd = New OleDbCommand("select '' as CustomerName Union select CUSTOMER_NAME from Customer Where CustomerActive=1 and Customer_Type=?", Conn)
        cmd.Parameters.AddWithValue("@Type", ComboBoxParcelSenderType.Text)
        da.SelectCommand = cmd
        ' Fill adds to an existing table, so the old list is cleared first to keep names from a
        ' previous type from piling up.
        If ds.Tables("MailParcelCustomer") IsNot Nothing Then ds.Tables("MailParcelCustomer").Clear()
        da.Fill(ds, "MailParcelCustomer")
        PopulateComboV2(ComboBoxCustomer, ds.Tables("MailParcelCustomer"), "CustomerName", "CustomerName")
        ComboBoxCustomer.Text = ""
        ' Only Corporate senders enable the box; for other types it stays blank, so ShowData lists
        ' every sender of that type.
        ComboBoxCustomer.Enabled = ComboBoxParcelSenderType.Text = "Corporate"
        ShowData()
    End Sub

    Private Sub ComboBoxCustomer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCustomer.SelectedIndexChanged
        ' The chosen name becomes the payer name that btnSave stores with each payment row.
        TextBoxPaymentBy.Text = ComboBoxCustomer.Text
        ShowData()
    End Sub

    ''' <summary>Cheques list the banks, MFS the financial agents; card payments need no bank.</summary>
    Private Sub ComboBoxOtherPaymentMethod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxOtherPaymentMethod.SelectedIndexChanged
        ' For other methods the bank box is hidden but keeps whatever list it last held.
        ComboBoxBank.Visible = ComboBoxOtherPaymentMethod.Text = "Cheque" Or ComboBoxOtherPaymentMethod.Text = "MFS"
        If ComboBoxOtherPaymentMethod.Text = "MFS" Then
            ' No query runs here; the combo is filled from the FinancialAgentList or BankList
            ' table as ds holds it now.
            PopulateComboV2(ComboBoxBank, ds.Tables("FinancialAgentList"), "AgentName", "AgentName")
        ElseIf ComboBoxOtherPaymentMethod.Text = "Cheque" Then
            PopulateComboV2(ComboBoxBank, ds.Tables("BankList"), "BankName", "BankName")
        End If
    End Sub

    ''' <summary>The branches of the chosen bank, from its accounts.</summary>
    Private Sub ComboBoxBank_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxBank.SelectedIndexChanged
        ' Distinct lists each branch once even when the bank has several accounts at it.
        cmd = New OleDbCommand("select distinct Branch from BankAccounts where BankName=? and Branch is not null", Conn)
        cmd.Parameters.AddWithValue("@BankName", ComboBoxBank.Text)
        da.SelectCommand = cmd
        If ds.Tables("BankBranch") IsNot Nothing Then ds.Tables("BankBranch").Clear()
        da.Fill(ds, "BankBranch")
        PopulateComboV2(ComboBoxBankBranch, ds.Tables("BankBranch"), "Branch", "Branch")
    End Sub

    Private Sub LabelSelectAl_Click(sender As Object, e As EventArgs) Handles LabelSelectAl.Click
        For Each r As DataGridViewRow In DataGridView1.Rows
            ' Each assignment raises CellValueChanged, so the summary boxes are rebuilt once per
            ' row.
            r.Cells("SelectParcelID").Value = True
        Next
    End Sub

    Private Sub LabelUnselectAll_Click(sender As Object, e As EventArgs) Handles LabelUnselectAll.Click
        For Each r As DataGridViewRow In DataGridView1.Rows
            r.Cells("SelectParcelID").Value = False
        Next
    End Sub

    ''' <summary>The receipt of the payment clicked is the one Print Money Receipt prints.</summary>
    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        ' A header click has row -1 and names no payment.
        If e.RowIndex = -1 Then Exit Sub
        TextBoxReceiptNo.Text = Convert.ToString(DataGridView2.Item("ReceiptNumber", e.RowIndex).Value)
    End Sub

    Private Sub DataGridView2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
        ' Only a click on a ReceiptNumber cell's content prints at once; clicks elsewhere in the
        ' row just fill the receipt box through CellClick.
        If e.RowIndex = -1 OrElse DataGridView2.Columns(e.ColumnIndex).Name <> "ReceiptNumber" Then Exit Sub
        PrintMoneyReceipt(Convert.ToString(DataGridView2.Item("ReceiptNumber", e.RowIndex).Value))
    End Sub

    ''' <summary>The dues listed (sender type, customer and sale dates chosen) as a report.</summary>
    Private Sub ButtonDueReport_Click(sender As Object, e As EventArgs) Handles ButtonDueReport.Click
        ' ShowData runs first so SALES and saleDateFrom and saleDateTo match the current filters
        ' before the report reads them.
        ShowData()
        Try
            Dim rptDoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rptDoc.Load(ResourcePath & "\Reports\CrystalReport_Airline_MailParcel_Due.rpt")
            ' The report gets a copy, so a later refill of SALES on this form does not change the
            ' open report.
            rptDoc.SetDataSource(ds.Tables("SALES").Copy())
            rptDoc.SetParameterValue("DateFrom", saleDateFrom)
            rptDoc.SetParameterValue("DateTo", saleDateTo)
            rptDoc.SetParameterValue("Company", companyTitle)
            rptDoc.SetParameterValue("UserName", UserName)
            Dim frmReport As New Report
            frmReport.CrystalReportViewer1.ReportSource = rptDoc
            frmReport.WindowState = FormWindowState.Maximized
            ' The report window opens inside the same MDI parent as this form.
            frmReport.MdiParent = Me.MdiParent
            frmReport.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
