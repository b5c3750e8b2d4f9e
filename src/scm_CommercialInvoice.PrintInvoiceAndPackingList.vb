' Windows Forms screen for commercial invoices. It loads active customers into a combo box, builds
' an invoice serial number, checks that items were entered, and previews the invoice or packing
' list through Crystal Reports. Every query shares the form-level SqlText, cmd, da, Conn and ds:
' each new command is assigned to da.SelectCommand, and its result is filled into a named table of
' ds. Changing the invoice number clears the form and reloads it through ShowExistingRecords, with
' frmshown held at 0 during that reload and set back to 1 afterwards.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class scm_CommercialInvoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears every table from the shared dataset, then fills the customer list. The UNION with an
    ''' empty name adds a blank entry so the combo can start empty, and UNION also removes duplicate
    ''' names. It then sets the default currency and unit texts.
    ''' </summary>
    Private Sub scm_CommercialInvoice_Load(sender As Object, e As EventArgs)
        Me.WindowState = FormWindowState.Maximized
        ds.Tables.Clear()
        SqlText = "Select '' as CUSTOMER_NAME Union select CUSTOMER_NAME from Customer Where CustomerActive=1"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If (ds.Tables("CUSTOMER_NAME") IsNot Nothing) Then
            ds.Tables("CUSTOMER_NAME").Clear()
        End If
        ' The fill creates the CUSTOMER_NAME table that PopulateComboV2 binds for both the display
        ' and the value member.
        da.Fill(ds, "CUSTOMER_NAME")
        PopulateComboV2(ComboBoxCustomer, ds.Tables("CUSTOMER_NAME"), "CUSTOMER_NAME", "CUSTOMER_NAME")
        ComboBoxInvoiceCurrency.Text = "USD"
        ComboBoxQuantityUnit.Text = "DOZEN PAIR"
        ComboBoxCartonUnit.Text = "CARTONS"
        ComboBoxGrossWeightUnit.Text = "KGS"
        ComboBoxNetWeightUnit.Text = "KGS"
    End Sub

    Private Sub InventoryRequisition_Shown(sender As Object, e As EventArgs)
        frmshown = 1
    End Sub
    ''' <summary>
    ''' Builds "CompanyShortName/CustomerShortName/N/year", where N is this calendar year's invoice
    ''' count (by EntryOn) plus one. For example, with company ABC, customer XY and 4 invoices so
    ''' far this year, TextBoxSCNo shows "ABC/XY/5/&lt;year&gt;" and the function returns
    ''' "ABC/5/&lt;year&gt;".
    ''' </summary>
    Private Function getGRN() As String
        Dim CustomerShortName = GetSingleData("Customer", "CustomerShortName", "select top 1 coalesce(CustomerShortName,'') as CustomerShortName " &
" from Customer Where CUSTOMER_NAME='" & ComboBoxCustomer.Text.Replace("'", "''") & "'")
        ' Quotes in the customer short name are doubled for the SQL literal. The Replace on the
        ' return line uses the raw name, which matches the text the query produced.
        TextBoxSCNo.Text = GetSingleData("scm_CommercialInvoice", "GRNNo", "select coalesce((Select top 1 CompanyShortName from Company),'') + '/" & CustomerShortName.Replace("'", "''") & "/' + cast(count(InvoiceNo)+1 as varchar(5)) + '/' + cast(year(getdate())" &
" as varchar(4)) as GRNNo " &
" from scm_CommercialInvoice where year(EntryOn)=year(getDate())")

        Return TextBoxSCNo.Text.Replace("/" & CustomerShortName & "/", "/")
    End Function

    ''' <summary>
    ''' Returns True (invalid) when the grid has fewer than two rows, so a single row counts as no
    ''' item entered.
    ''' </summary>
    Private Function NotValidData() As Boolean
        Dim ReturnValue As Boolean = False
        If DataGridView1.Rows.Count < 2 Then
            MessageBox.Show("Provide Item", belnelor)
            ReturnValue = True
        End If

        Return ReturnValue
    End Function
    ''' <summary>
    ''' Previews only the invoice layout. The format number comes from the text of ComboBoxFormat.
    ''' </summary>
    Private Sub ButtonPrintPreview_Click(sender As Object, e As EventArgs) Handles ButtonPrintPreview.Click
        PrintInvoice(TextBoxInvoiceNumber.Text, ComboBoxFormat.Text)
    End Sub
    ''' <summary>
    ''' Exits quietly on an empty grid. Only the invoice number varies in the procedure call; the
    ''' date range and other parameters are fixed, and quotes are doubled in the invoice number.
    ''' </summary>
    Private Sub PrintInvoice(ByVal InvoiceNo As String, ByVal InvoiceFormat As String)

        If DataGridView1.Rows.Count <= 0 Then
            Exit Sub
        End If
        SqlText = "Exec scm_spReports @ReportName='scmCommercialInvoice', @DateFrom='1/1/2000', @DateTo='1/1/2030'," &
                  " @Administrator=1, @EntryBy='', @InvoiceNo='" & InvoiceNo.Replace("'", "''") & "', @ID='101', @ReceiptNumber=''," &
                  " @ReceiveFromType='IC', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
        Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' Rows from the procedure are loaded without constraint checks against the shared
            ' dataset's schema.
            ds.EnforceConstraints = False
            ' Clearing first stops Fill from adding this invoice's rows to rows left by an earlier
            ' report.
            If (ds.Tables("Report") IsNot Nothing) Then
                ds.Tables("Report").Clear()
            End If
            da.Fill(ds, "Report")
        Catch exp As OleDb.OleDbException
            ' On a database error the cursor is restored and the method returns before any report
            ' is built.
            Cursor = Cursors.Default
            MessageBox.Show(exp.Message)
            Exit Sub
        End Try

        Try
            Dim Report As CrystalDecisions.CrystalReports.Engine.ReportDocument
            Report = New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The base layout loads first. Format "1" to "4" reloads the numbered file (for
            ' example, "3" gives CommercialInvoice3.rpt), and any other text keeps the base
            ' layout.
            Report.Load(ResourcePath & "\Reports\CrystalReport_scm_CommercialInvoice.rpt")
            If (InvoiceFormat = "1") Then
                Report.Load(ResourcePath & "\Reports\CrystalReport_scm_CommercialInvoice1.rpt")
            End If
            If (InvoiceFormat = "2") Then
                Report.Load(ResourcePath & "\Reports\CrystalReport_scm_CommercialInvoice2.rpt")
            End If
            If (InvoiceFormat = "3") Then
                Report.Load(ResourcePath & "\Reports\CrystalReport_scm_CommercialInvoice3.rpt")
            End If
            If (InvoiceFormat = "4") Then
                Report.Load(ResourcePath & "\Reports\CrystalReport_scm_CommercialInvoice4.rpt")
            End If

            Report.SetDataSource(ds.Tables("Report"))
            ' Parameters are set after SetDataSource, with PadPrint taken from the check box.
            Report.SetParameterValue("PadPrint", CheckBoxPadPrint.Checked)
            Report.SetParameterValue("UserName", UserName)
            Dim frm1 As Report
            frm1 = New Report
            frm1.CrystalReportViewer1.ReportSource = Report
            frm1.WindowState = FormWindowState.Maximized
            ' The viewer opens as a maximised child of this form's MDI parent.
            frm1.MdiParent = Me.MdiParent
            frm1.Show()
            ds.Tables("Report").Clear()
        Catch exp As Exception
            MessageBox.Show(exp.Message)
        End Try
        ' Reached after success or after a report exception, so the wait cursor is always reset on
        ' these paths.
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same query and flow as PrintInvoice; only the PackingList report files differ.
    ''' </summary>
    Private Sub PrintPackingList(ByVal InvoiceNo As String, ByVal InvoiceFormat As String)
        If DataGridView1.Rows.Count <= 0 Then
            Exit Sub
        End If
        SqlText = "Exec scm_spReports @ReportName='scmCommercialInvoice', @DateFrom='1/1/2000', @DateTo='1/1/2030'," &
                  " @Administrator=1, @EntryBy='', @InvoiceNo='" & InvoiceNo.Replace("'", "''") & "', @ID='101', @ReceiptNumber=''," &
                  " @ReceiveFromType='IC', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
        Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If (ds.Tables("Report") IsNot Nothing) Then
                ds.Tables("Report").Clear()
            End If
            da.Fill(ds, "Report")
        Catch exp As OleDb.OleDbException
            Cursor = Cursors.Default
            MessageBox.Show(exp.Message)
            Exit Sub
        End Try

        Try
            Dim Report As CrystalDecisions.CrystalReports.Engine.ReportDocument
            Report = New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' Format "1" to "4" selects the numbered packing-list layout; any other text keeps
            ' this base file.
            Report.Load(ResourcePath & "\Reports\CrystalReport_scm_PackingList.rpt")
            If (InvoiceFormat = "1") Then
                Report.Load(ResourcePath & "\Reports\CrystalReport_scm_PackingList1.rpt")
            End If
            If (InvoiceFormat = "2") Then
                Report.Load(ResourcePath & "\Reports\CrystalReport_scm_PackingList2.rpt")
            End If
            If (InvoiceFormat = "3") Then
                Report.Load(ResourcePath & "\Reports\CrystalReport_scm_PackingList3.rpt")
            End If
            If (InvoiceFormat = "4") Then
                Report.Load(ResourcePath & "\Reports\CrystalReport_scm_PackingList4.rpt")
            End If

            Report.SetDataSource(ds.Tables("Report"))
            Report.SetParameterValue("PadPrint", CheckBoxPadPrint.Checked)
            Report.SetParameterValue("UserName", UserName)
            Dim frm1 As Report
            frm1 = New Report
            frm1.CrystalReportViewer1.ReportSource = Report
            frm1.WindowState = FormWindowState.Maximized
            frm1.MdiParent = Me.MdiParent
            frm1.Show()
            ds.Tables("Report").Clear()
        Catch exp As Exception
            MessageBox.Show(exp.Message)
        End Try
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Runs on every edit of the invoice number: the form is cleared, then reloaded for the new
    ''' text with frmshown at 0 until the load finishes.
    ''' </summary>
    Private Sub TextBoxInvoiceNumber_TextChanged(sender As Object, e As EventArgs) Handles TextBoxInvoiceNumber.TextChanged
        ClearForm()
        frmshown = 0
        ShowExistingRecords(TextBoxInvoiceNumber.Text)
        frmshown = 1
    End Sub
    ''' <summary>
    ''' Resets the grid and the entry fields. It leaves TextBoxInvoiceNumber, the format combo, the
    ''' currency combo and the unit combos unchanged, so clearing does not fire the invoice-number
    ''' TextChanged handler again.
    ''' </summary>
    Private Sub ClearForm()

        DataGridView1.Rows.Clear()
        TextBoxInvoiceNote.Text = ""
        TextBoxLCNo.Text = ""
        TextBoxSCNo.Text = ""
        TextBoxExpNo.Text = ""
        ComboBoxCustomer.Text = ""
        TextBoxBuyerAddress.Text = ""
        ComboBoxExporterBankName.Text = ""
        TextBoxExporterBankDetails.Text = ""
        TextBoxInvoiceOf.Text = ""
        ComboBoxPortOfLoading.Text = ""
        ComboBoxPortOfDelivery.Text = ""
        TextBoxGoodsSize.Text = ""
        TextBoxGoodsDescription.Text = ""
        TextBoxInvoiceTotal.Text = ""
        TextBoxTradeTerms.Text = ""
        TextBoxPaymentTerms.Text = ""
        TextBoxHSCode.Text = ""
        TextBoxTotalQuantity.Text = ""
        TextBoxTotalGrossWeight.Text = ""
        TextBoxTotalNetWeight.Text = ""
        TextBoxTotalGrossWeight.Text = ""
        TextBoxTotalCarton.Text = ""
        TextBoxInvoiceNote.Text = ""
        ComboBoxConsignee.Text = ""
        TextBoxConsigneeAddress.Text = ""
        ComboBoxNotifyParty.Text = ""
        TextBoxNotifyPartyAddress.Text = ""
        TextBoxShipperContactPerson.Text = ""
        TextBoxBuyerContactPerson.Text = ""
        TextBoxShipmentTerms.Text = ""
        TextBoxPartialShipment.Text = ""
        TextBoxTolarence.Text = ""
        TextBoxExporterBankSwiftCode.Text = ""
        TextBoxUpdateFor.Text = ""
    End Sub
End Class
