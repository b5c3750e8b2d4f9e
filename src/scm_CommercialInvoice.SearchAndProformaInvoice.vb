' Handles searching, removing grid rows and printing a proforma invoice on the commercial invoice
' form. The search builds a date-range query over scm_CommercialInvoice and passes it to a general
' search form. Printing runs a report stored procedure for one invoice number into the dataset's
' "Report" table. It then loads a Crystal Reports layout picked by the format text and shows it in
' a maximized window under the same MDI parent. SqlText, cmd, da and ds are reused on every call,
' so each run overwrites what the previous one left.
Partial Public Class scm_CommercialInvoice
    Inherits System.Windows.Forms.Form

    Private Sub ButtonSearch_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSearch.Click

        Dim frm As New FormGeneralSearch
        gSearchValue = ""
        ' Bounding by the start of the day after To makes the range take in the whole To day: with
        ' To set to 5 March, entries up to the last millisecond of 5 March match.
        SqlText = "select * from scm_CommercialInvoice Where EntryOn>='" & DTPFrom.Value.Date & "' and EntryOn<'" & DTPTo.Value.Date.AddDays(1) & "'"
        frm.PassQuery(SqlText)


    End Sub

    Private Sub LabelRemoveItem_Click_1(sender As System.Object, e As System.EventArgs) Handles LabelRemoveItem.Click

        ' A grid holding a single row is left untouched.
        If DataGridView1.Rows.Count = 1 Then
            Exit Sub
        End If

        ' The new-row placeholder is skipped because RemoveAt throws when asked to remove the
        ' uncommitted new row.
        If Not IsNothing(DataGridView1.CurrentRow) AndAlso Not DataGridView1.CurrentRow.IsNewRow Then
            DataGridView1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)
        End If
    End Sub


#Region "Print"

    Private Sub ButtonProformaInvoice_Click(sender As System.Object, e As System.EventArgs) Handles ButtonProformaInvoice.Click

        PrintProformaInvoice(TextBoxInvoiceNumber.Text, ComboBoxFormat.Text)

    End Sub

    Private Sub PrintProformaInvoice(ByVal InvoiceNo As String, ByVal InvoiceFormat As String)

        'If No row in datagridview then exit
        If DataGridView1.Rows.Count <= 0 Then
            Exit Sub
        End If

        ' Only @InvoiceNo is bound, through the OleDb positional marker "?". OleDb matches
        ' parameters by order, not by the name given to AddWithValue. The fixed, wide date range
        ' leaves the invoice number to pick the rows.
        SqlText = "Exec scm_spReports @ReportName='scmCommercialInvoice'," &
                    " @DateFrom='1/1/2000'," &
                    " @DateTo='1/1/2030'," &
                    " @Administrator=1, @EntryBy='', @InvoiceNo=?" &
                    ", @ID='101'," &
                    " @ReceiptNumber=''," &
                    " @ReceiveFromType='" & "IC" & "'" &
                    ", @Branch=''" &
                    ", @Location=''" &
                    ", @Currency=''" &
                    ", @PaymentMethod=''"

        Me.Cursor = Cursors.WaitCursor

        Try
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@InvoiceNo", InvoiceNo)

            da.SelectCommand = cmd 'Set the command

            'Clear dataset
            ds.EnforceConstraints = False
            ' Rows from an earlier print are cleared so they don't mix with this invoice's rows on
            ' Fill.
            If Not ds.Tables("Report") Is Nothing Then
                ds.Tables("Report").Clear()
            End If
            'Fill dataset
            da.Fill(ds, "Report")

        Catch ex As OleDb.OleDbException
            ' The cursor is restored here because Exit Sub skips the reset at the end of the
            ' method.
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try

        Try

            Dim ReportDoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument


            ' The base layout always loads first. Format "1" to "4" reloads with its numbered
            ' file, so "2" ends with CrystalReport_scm_ProformaInvoice2.rpt, while any other text
            ' keeps the base layout.
            ReportDoc.Load(ResourcePath + "\Reports\CrystalReport_scm_ProformaInvoice.rpt")
            If InvoiceFormat = "1" Then
                ReportDoc.Load(ResourcePath + "\Reports\CrystalReport_scm_ProformaInvoice1.rpt")
            End If
            If InvoiceFormat = "2" Then
                ReportDoc.Load(ResourcePath + "\Reports\CrystalReport_scm_ProformaInvoice2.rpt")
            End If
            If InvoiceFormat = "3" Then
                ReportDoc.Load(ResourcePath + "\Reports\CrystalReport_scm_ProformaInvoice3.rpt")
            End If
            If InvoiceFormat = "4" Then
                ReportDoc.Load(ResourcePath + "\Reports\CrystalReport_scm_ProformaInvoice4.rpt")
            End If

            ReportDoc.SetDataSource(ds.Tables("Report"))

            ReportDoc.SetParameterValue("PadPrint", CheckBoxPadPrint.Checked)
            ReportDoc.SetParameterValue("UserName", UserName)


            Dim frm As New Report
            frm.CrystalReportViewer1.ReportSource = ReportDoc
            frm.WindowState = FormWindowState.Maximized
            frm.MdiParent = Me.MdiParent
            frm.Show()

            'Clear dataset
            ds.Tables("Report").Clear()

        Catch ex As System.Exception

            ' This catch doesn't exit, so the cursor reset below still runs after a report error.
            MessageBox.Show(ex.Message)
        End Try

        Me.Cursor = Cursors.Default

    End Sub

#End Region

End Class
