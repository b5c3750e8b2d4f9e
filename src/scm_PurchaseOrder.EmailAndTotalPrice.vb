' Handles the purchase-order form's e-mail sending, supplier lookup, e-mail template saving, live
' price totals and a supplier-wise order status report. Sending mail can first render the order
' report to a PDF, then passes that file path to Send_EMail. Picking a supplier fills the contact
' and terms fields from PARTY. Every price box recomputes the totals through getTotalPrice. The
' handlers share SqlText, cmd, da and ds, and each clears its own named DataTable before filling
' it again.
Imports HL7Messaging
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Net.Mail
Imports CrystalDecisions.CrystalReports.Engine
Imports AlnoLia.ModUpdateDatabase

Partial Public Class scm_PurchaseOrder
    Inherits System.Windows.Forms.Form

    Private Sub ButtonSendMail_Click(sender As Object, e As EventArgs) Handles ButtonSendMail.Click
        Try
            ' An attachment needs an order number, because that number filters the report query
            ' and names the PDF file.
            If CheckBoxFileAttach.Checked And TextBoxPurchaseOrderNumber.Text = "" Then
                MessageBox.Show("Select Invoice", belnelor)
                TextBoxPurchaseOrderNumber.Focus()
                Exit Sub
            End If
            If TextBoxEmailTo.Text = "" Then
                MessageBox.Show("Provide Proper Email Address.", belnelor)
                TextBoxEmailTo.Focus()
                Exit Sub
            End If
            Dim AttachmentPath As String
            ' The path is built even without an attachment, so Send_EMail always gets a value
            ' together with the checkbox state. For example, order PO123 gives PO123.pdf in this
            ' folder.
            AttachmentPath = "D:\Belnelor\ERPReports\SCM_PurchaseOrder\" & TextBoxPurchaseOrderNumber.Text & ".pdf"

            If CheckBoxFileAttach.Checked Then
                ' The single ? is filled by position from the order number. The other arguments
                ' are fixed, and the date range is wide enough not to narrow the result.
                SqlText = "Exec scm_spReports @ReportName='scmPurchaseOrder', @DateFrom='1/1/2000', @DateTo='1/1/2030', @Administrator=1, @EntryBy='', @InvoiceNo=?, @ID='101', @ReceiptNumber='', @ReceiveFromType='IC', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
                cmd = New System.Data.OleDb.OleDbCommand(SqlText, Conn)
                cmd.Parameters.AddWithValue("?", TextBoxPurchaseOrderNumber.Text)
                da.SelectCommand = cmd
                ds.EnforceConstraints = False
                ' Clearing the table first stops rows from an earlier send from mixing with this
                ' order's rows.
                If ds.Tables("Report") IsNot Nothing Then ds.Tables("Report").Clear()
                da.Fill(ds, "Report")
                Dim cryRpt As New ReportDocument()
                cryRpt.Load(ResourcePath & "\Reports\CrystalReport_scm_PurchaseOrder.rpt")
                cryRpt.SetDataSource(ds.Tables("Report"))
                ' The PDF is written before Send_EMail runs, so the file exists when the mail is
                ' built.
                SavePdfFile(AttachmentPath, cryRpt)
            End If
            Send_EMail(AttachmentPath, TextBoxEmailTo.Text, MailFrom, TextBoxEmailSubject.Text, TextBoxEmailMessage.Text, SmtpServer, CheckBoxFileAttach.Checked)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ComboBoxSupplier_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxSupplier.SelectedIndexChanged
        ' Nothing runs while frmshown is 0, so selection changes before the flag is set trigger no
        ' lookup.
        If frmshown = 0 Then Exit Sub
        Try
            SqlText = "select top 1 * from PARTY Where PARTY_NAME=?"
            cmd = New System.Data.OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", ComboBoxSupplier.Text)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If ds.Tables("SupplierDetails") IsNot Nothing Then ds.Tables("SupplierDetails").Clear()
            da.Fill(ds, "SupplierDetails")
            ' The fields are blanked first, so an unknown supplier leaves them empty instead of
            ' showing the previous supplier's details.
            TextBoxSupplierContact.Text = ""
            TextBoxEmailTo.Text = ""
            TextBoxContactPerson.Text = ""
            TextBoxTermsAndConditions.Text = ""
            If ds.Tables("SupplierDetails").Rows.Count > 0 Then
                ' If a column holds DBNull, this assignment throws and the catch shows the
                ' message, which leaves the later fields blank.
                TextBoxSupplierContact.Text = ds.Tables("SupplierDetails").Rows(0)("PARTY_TELEPHONE")
                TextBoxEmailTo.Text = ds.Tables("SupplierDetails").Rows(0)("PARTY_EMAIL")
                TextBoxContactPerson.Text = ds.Tables("SupplierDetails").Rows(0)("ContactPerson")
                TextBoxTermsAndConditions.Text = ds.Tables("SupplierDetails").Rows(0)("TermsAndConditions")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ButtonSaveEmailSetting_Click(sender As Object, e As EventArgs) Handles ButtonSaveEmailSetting.Click
        Try
            ' Parameters bind by position: the subject fills the first ? and the body the second.
            ' Only the row whose EmailFor is 'scm Purchase Order' changes. The statement is
            ' executed through da.Fill.
            SqlText = "Update EmailCommunication set [MailSubject]=?,[MailBody]=? Where EmailFor='scm Purchase Order'"
            cmd = New System.Data.OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", TextBoxEmailSubject.Text)
            cmd.Parameters.AddWithValue("?", TextBoxEmailMessage.Text)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If ds.Tables("UpdateEmail") IsNot Nothing Then ds.Tables("UpdateEmail").Clear()
            da.Fill(ds, "UpdateEmail")
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' Each of the five price inputs calls getTotalPrice, so the totals follow every keystroke.
    ''' </summary>
    Private Sub TextBoxVAT_TextChanged(sender As Object, e As EventArgs) Handles TextBoxVAT.TextChanged
        getTotalPrice()
    End Sub

    Private Sub TextBoxShippingCost_TextChanged(sender As Object, e As EventArgs) Handles TextBoxShippingCost.TextChanged
        getTotalPrice()
    End Sub

    Private Sub TextBoxOtherCost_TextChanged(sender As Object, e As EventArgs) Handles TextBoxOtherCost.TextChanged
        getTotalPrice()
    End Sub
    Private Sub getTotalPrice()
        ' Val reads the leading number and gives 0 for blank or non-numeric text, so empty fields
        ' count as zero. For example, item 100, VAT 15, shipping 10 and other 5 give a total of
        ' 130.
        TextBoxTotalPrice.Text = Val(TextBoxItemPrice.Text) + Val(TextBoxVAT.Text) + Val(TextBoxShippingCost.Text) + Val(TextBoxOtherCost.Text)
        ' The net price re-parses the total just written. With a discount of 20, the total of 130
        ' becomes 110.
        TextBoxNetPrice.Text = Val(TextBoxTotalPrice.Text) - Val(TextBoxDiscount.Text)
    End Sub
    Private Sub TextBoxDiscount_TextChanged(sender As Object, e As EventArgs) Handles TextBoxDiscount.TextChanged
        getTotalPrice()
    End Sub

    Private Sub TextBoxItemPrice_TextChanged(sender As Object, e As EventArgs) Handles TextBoxItemPrice.TextChanged
        getTotalPrice()
    End Sub

    Private Sub ComboBoxProductName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxProductName.SelectedIndexChanged
    End Sub

    Private Sub ButtonPOStatus_Click(sender As Object, e As EventArgs)
        ' Appending 23:59:59.000 to the end date makes the range include the whole last day. The
        ' combined string is converted back to Date for the parameter.
        SupplierWisePOStatus(DTPFrom.Value.Date, DTPTo.Value.Date & " 23:59:59.000")
    End Sub
    Sub SupplierWisePOStatus(ByVal DateFrom As Date, ByVal DateTo As Date)
        ' The dates are turned into text by implicit conversion, so their format follows the
        ' current culture.
        SqlText = "Exec scm_spReports @ReportName='scmSupplierWisePOStatus', @DateFrom='" & DateFrom & "', @DateTo='" & DateTo & "', @Administrator=1, @EntryBy='', @InvoiceNo='s220100001', @ID='101', @ReceiptNumber='', @ReceiveFromType='IC', @Branch='', @Location='', @Currency='', @PaymentMethod=''"

        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New System.Data.OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If ds.Tables("StockInReport") IsNot Nothing Then ds.Tables("StockInReport").Clear()
            da.Fill(ds, "StockInReport")
            Dim cryRpt As New ReportDocument()
            cryRpt.Load(ResourcePath & "\Reports\CrystalReport_scm_SupplierWisePOStatus.rpt")
            cryRpt.SetDataSource(ds.Tables("StockInReport"))
            ' The report parameters are set after the data source. The viewer form opens maximised
            ' as a child of this form's MDI parent.
            cryRpt.SetParameterValue("DateFrom", DateFrom)
            cryRpt.SetParameterValue("DateTo", DateTo)
            cryRpt.SetParameterValue("Company", companyTitle)
            cryRpt.SetParameterValue("UserName", UserName)
            Dim Report As Report = New Report()
            Report.CrystalReportViewer1.ReportSource = cryRpt
            Report.WindowState = FormWindowState.Maximized
            Report.MdiParent = Me.MdiParent
            Report.Show()
            ' The table is emptied after the viewer is shown, so the next run starts with no rows.
            ds.Tables("StockInReport").Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' The cursor is reset after the Try block, so it is restored even when an error was shown.
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub DataGridView2_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView2.RowHeaderMouseClick
        ' Clicking a row header in DataGridView2 calls AddItem.
        AddItem()
    End Sub
End Class
