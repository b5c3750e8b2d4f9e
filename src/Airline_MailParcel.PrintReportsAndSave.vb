' Builds the mail-parcel form's reports and stickers, and saves new parcels. Each report method
' runs one query into a shared dataset table, clearing it first, adds barcode bytes where the
' report has a ParcelIDBarCode column, and loads a Crystal Reports file from ResourcePath. The
' per-parcel reports then open a Report window in the MDI parent or go to ReportByPrinter,
' depending on CheckBoxDisplayReport; the date-range reports always open the viewer. The save
' handler sends the parcel insert, one insert per item row and, for corporate senders, a credit
' update as one batched command, then prints the bill. The combo handlers reset and refill
' dependent fields, and the sticker prints eRtbReport page by page, with BeginPrint and PrintPage
' sharing checkPrint.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class Airline_MailParcel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Calls Airline_spReports with its full argument list, but only ReportName, EntryBy and ID
    ''' vary. Apostrophes in the user name and parcel ID are doubled so they stay inside the quoted
    ''' literal: ab'c is sent as 'ab''c'.
    ''' </summary>
    Private Sub printBaggageAck(ParcelID As String)
        SqlText = "Exec Airline_spReports @ReportName='Mail Parcel Baggage ACK', @DateFrom='1/1/2000', @DateTo='1/1/2000', @Administrator=0, @EntryBy='" & Replace(UserName, "'", "''") & "', @BankReconciliationStatus='', @DepositType='', @InvoiceNo='', @ID='" & Replace(ParcelID, "'", "''") & "', @ReceiptNumber='', @ReceiveFromType='', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' Turning constraints off lets Fill load the procedure's rows into the shared dataset
            ' even if they don't fit constraints already defined on it.
            dsSales.EnforceConstraints = False

            ' Fill appends to an existing table, so without this Clear the rows of the previous
            ' report would print again alongside the new ones.
            If Not dsSales.Tables("SalesInvoice") Is Nothing Then
                dsSales.Tables("SalesInvoice").Clear()
            End If
            da.Fill(dsSales, "SalesInvoice")
            ' The picture box is used as a drawing surface: the barcode is drawn into it, and its
            ' image is turned into bytes for the report's image column.
            PictureBoxParcelIDBarcode.Image = Nothing
            Dim ImageData As Byte()
            DrawBarCode(TextBoxParcelID.Text, PictureBoxParcelIDBarcode, 1, 18)
            ImageData = ConvertImagetoBytes(PictureBoxParcelIDBarcode.Image)
            ' Every row gets the same barcode bytes, because all rows belong to the one parcel.
            For i As Integer = 0 To dsSales.Tables("SalesInvoice").Rows.Count - 1
                dsSales.Tables("SalesInvoice").Rows(i).Item("ParcelIDBarCode") = ImageData
            Next
            ImageData = Nothing

        Catch ex As OleDbException
            Me.Cursor = Cursors.Default
            MessageBox.Show((ex.Message))
            Exit Sub
        End Try
        Try
            Dim rptDoc As ReportDocument
            rptDoc = New ReportDocument
            ' The report's field layout must match the procedure's result columns, including
            ' ParcelIDBarCode.
            rptDoc.Load(ResourcePath & "\Reports\CrystalReport_Airline_Baggage_Acknowledgement.rpt")
            rptDoc.SetDataSource(dsSales.Tables("SalesInvoice"))
            rptDoc.SetParameterValue("DateFrom", Now.Date)
            rptDoc.SetParameterValue("DateTo", Now.Date)
            rptDoc.SetParameterValue("UserName", UserName)
            ' When checked, the report opens on screen and can be printed from the viewer.
            ' Otherwise it goes straight to the printer with the copy count from ComboBoxCopies.
            If CheckBoxDisplayReport.Checked Then
                With New Report
                    .CrystalReportViewer1.ReportSource = rptDoc
                    .WindowState = FormWindowState.Maximized
                    .MdiParent = MdiParent
                    .Show()
                End With
            Else
                ReportByPrinter(rptDoc)
            End If
            ' Only the local reference is dropped. The viewer window keeps its own reference to
            ' the document.
            If Not IsNothing(rptDoc) Then
                rptDoc = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ButtonBaggageAcknowledgement_Click(sender As Object, e As EventArgs) Handles ButtonBaggageAcknowledgement.Click
        printBaggageAck(TextBoxParcelID.Text)
    End Sub

    Private Sub ButtonReport_Click(sender As Object, e As EventArgs) Handles ButtonReport.Click
        printBill(TextBoxParcelID.Text)
    End Sub
    Private Sub ButtonVATChallan_Click(sender As Object, e As EventArgs) Handles ButtonVATChallan.Click
        printVatChallan(TextBoxParcelID.Text)
    End Sub
    ''' <summary>
    ''' Follows the same steps as printBaggageAck with a different report name and report file. The
    ''' barcode is drawn from TextBoxParcelID, which is also the value the button handler passes as
    ''' ParcelID.
    ''' </summary>
    Private Sub printVatChallan(ParcelID As String)
        SqlText = "Exec Airline_spReports @ReportName='Mail Parcel Vat Challan', @DateFrom='1/1/2000', @DateTo='1/1/2000', @Administrator=0, @EntryBy='" & Replace(UserName, "'", "''") & "', @BankReconciliationStatus='', @DepositType='', @InvoiceNo='', @ID='" & Replace(ParcelID, "'", "''") & "', @ReceiptNumber='', @ReceiveFromType='', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            dsSales.EnforceConstraints = False

            If Not dsSales.Tables("SalesInvoice") Is Nothing Then
                dsSales.Tables("SalesInvoice").Clear()
            End If
            da.Fill(dsSales, "SalesInvoice")
            PictureBoxParcelIDBarcode.Image = Nothing
            Dim ImageData As Byte()
            DrawBarCode(TextBoxParcelID.Text, PictureBoxParcelIDBarcode, 1, 18)
            ImageData = ConvertImagetoBytes(PictureBoxParcelIDBarcode.Image)
            For i As Integer = 0 To dsSales.Tables("SalesInvoice").Rows.Count - 1
                dsSales.Tables("SalesInvoice").Rows(i).Item("ParcelIDBarCode") = ImageData
            Next
            ImageData = Nothing

        Catch ex As OleDbException
            Me.Cursor = Cursors.Default
            MessageBox.Show((ex.Message))
            Exit Sub
        End Try
        Try
            Dim rptDoc As ReportDocument
            rptDoc = New ReportDocument
            rptDoc.Load(ResourcePath & "\Reports\CrystalReport_Airline_MailParcel_VAT_Challan.rpt")
            rptDoc.SetDataSource(dsSales.Tables("SalesInvoice"))
            ' The report file declares a ReportText parameter. An empty value is passed so the
            ' report can run without prompting for it.
            rptDoc.SetParameterValue("ReportText", "")
            If CheckBoxDisplayReport.Checked Then
                With New Report
                    .CrystalReportViewer1.ReportSource = rptDoc
                    .WindowState = FormWindowState.Maximized
                    .MdiParent = MdiParent
                    .Show()
                End With
            Else
                ReportByPrinter(rptDoc)
            End If
            If Not IsNothing(rptDoc) Then
                rptDoc = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' A non-administrator sees only the parcels they entered. An Administrator user type gets the
    ''' same query without the EntryBy filter, so all active parcels in the range are shown.
    ''' </summary>
    Public Sub MailParcelChargeFeeEntryBy(DateFrom As Date, DateTo As Date)
        SqlText = "select *, (select top 1 MemberName from Members Where LoginName=EntryBy) as MemberName from Airline_Mail_Parcel where Active=1 and ParcelDate>='" & DateFrom & "' and ParcelDate<='" & DateTo & "' and EntryBy='" & Replace(UserName, "'", "''") & "'"
        If UserType = "Administrator" Then
            SqlText = "select *, (select top 1 MemberName from Members Where LoginName=EntryBy) as MemberName from Airline_Mail_Parcel where Active=1 and ParcelDate>='" & DateFrom & "' and ParcelDate<='" & DateTo & "'"
        End If
        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            dsSales.EnforceConstraints = False
            If Not dsSales.Tables("SalesInvoice") Is Nothing Then
                dsSales.Tables("SalesInvoice").Clear()
            End If
            da.Fill(dsSales, "SalesInvoice")

        Catch ex As OleDbException
            Me.Cursor = Cursors.Default
            MessageBox.Show((ex.Message))
            Exit Sub
        End Try
        Try
            Dim rptDoc As ReportDocument
            rptDoc = New ReportDocument
            ' This report always opens in the viewer, whatever CheckBoxDisplayReport says.
            rptDoc.Load(ResourcePath & "\Reports\CrystalReport_Airline_Parcel_Records_EntryBy.rpt")
            rptDoc.SetDataSource(dsSales.Tables("SalesInvoice"))
            rptDoc.SetParameterValue("UserName", UserFullName & " (" & UserName & ")")

            rptDoc.SetParameterValue("DateFrom", DateFrom)
            rptDoc.SetParameterValue("DateTo", DateTo)

            With New Report
                .CrystalReportViewer1.ReportSource = rptDoc
                .WindowState = FormWindowState.Maximized
                .MdiParent = MdiParent
                .Show()
            End With
            If Not IsNothing(rptDoc) Then
                rptDoc = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' The main report lists the parcels. A second query fills the SubReportParcel subreport with
    ''' one row per parcel item, plus looked-up names and company columns.
    ''' </summary>
    Public Sub MailParcelChargeFee(DateFrom As Date, DateTo As Date)
        SqlText = "select *, (select top 1 MemberName from Members Where LoginName=EntryBy) as MemberName from Airline_Mail_Parcel where Active=1 and ParcelDate>='" & DateFrom & "' and ParcelDate<='" & DateTo & "' and EntryBy='" & Replace(UserName, "'", "''") & "'"
        If UserType = "Administrator" Then
            SqlText = "select *, (select top 1 MemberName from Members Where LoginName=EntryBy) as MemberName from Airline_Mail_Parcel where Active=1 and ParcelDate>='" & DateFrom & "' and ParcelDate<='" & DateTo & "'"
        End If
        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            dsSales.EnforceConstraints = False
            If Not dsSales.Tables("SalesInvoice") Is Nothing Then
                dsSales.Tables("SalesInvoice").Clear()
            End If
            da.Fill(dsSales, "SalesInvoice")

        Catch ex As OleDbException
            Me.Cursor = Cursors.Default
            MessageBox.Show((ex.Message))
            Exit Sub
        End Try
        Try
            Dim rptDoc As ReportDocument
            rptDoc = New ReportDocument
            rptDoc.Load(ResourcePath & "\Reports\CrystalReport_Airline_Parcel_Records.rpt")
            rptDoc.SetDataSource(dsSales.Tables("SalesInvoice"))
            ' @PB is a NULL varbinary, so the result has a ParcelIDBarCode column of the type the
            ' subreport expects, even though no barcode is drawn here. The cross join repeats the
            ' first Company row on every item row. The two ? markers are positional.
            SqlText = "declare @PB as varbinary(max); select *,(select AirportName from Airline_City Where CityCode=ORG) as Origin_AirportName,(select AirportName from Airline_City Where CityCode=DEST) as Destination_AirportName,@PB as ParcelIDBarCode, (select ItemNameDisplay from Airline_Items where ItemCode=i.Item) as ItemName, (select ItemUnit from Airline_Items where ItemCode=i.Item) as ItemUnit, (select top 1 MemberName from Members Where LoginName=EntryBy) as MemberName, (select top 1 MemberName from Members Where LoginName=LoadBy) as LoadByName, (select top 1 MemberName from Members Where LoginName=DestinationReceiveBy) as DestinationReceiveByName, (select top 1 MemberName from Members Where LoginName=CustomerReceiveBy) as CustomerReceiveByName from Airline_Mail_Parcel as p inner join Airline_Mail_Parcel_Items as i on p.ParcelID=i.ParcelID Cross Join (select top 1 * from Company) c Where p.ParcelID in (select ParcelID from Airline_Mail_Parcel where Active=1 and ParcelDate>='" & DateFrom & "' and ParcelDate<='" & DateTo & "' and (?='Administrator' or EntryBy=?))"
            cmd = New OleDbCommand(SqlText, Conn)
            ' OleDb binds ? by position, not by name, so UserType must be added before EntryBy to
            ' match the order of the markers in the text.
            cmd.Parameters.AddWithValue("@UserType", UserType)
            cmd.Parameters.AddWithValue("@EntryBy", UserName)
            da.SelectCommand = cmd
            ' This uses the ds dataset, not dsSales, so the main report's table stays intact while
            ' the subreport table is refilled.
            If Not ds.Tables("SubReport") Is Nothing Then
                ds.Tables("SubReport").Clear()
            End If
            da.Fill(ds, "SubReport")
            rptDoc.Subreports("SubReportParcel").SetDataSource(ds.Tables("SubReport"))
            rptDoc.SetParameterValue("UserName", UserFullName & " (" & UserName & ")")
            rptDoc.SetParameterValue("DateFrom", DateFrom)
            rptDoc.SetParameterValue("DateTo", DateTo)
            rptDoc.SetParameterValue("Company", companyTitle)
            ' The three-argument form sets ReportText on the subreport named SubReportParcel, not
            ' on the main report.
            rptDoc.SetParameterValue("ReportText", "", "SubReportParcel")
            With New Report
                .CrystalReportViewer1.ReportSource = rptDoc
                .WindowState = FormWindowState.Maximized
                .MdiParent = MdiParent
                .Show()
            End With
            If Not IsNothing(rptDoc) Then
                rptDoc = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ButtonMailParcelFees_Click(sender As Object, e As EventArgs) Handles ButtonMailParcelReport.Click
        ' The end date is widened to the last second of its day so parcels saved later that day
        ' are included. Picking the same day for both pickers gives midnight to 23:59:59 of that
        ' day.
        MailParcelChargeFee(DateTimePickerFrom.Value.Date, CDate(DateTimePickerTo.Value.Date & " 23:59:59.000"))
    End Sub

    Private Sub ComboBoxBranch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxBranch.SelectedIndexChanged
        ' Refills the location list for the chosen branch, then guesses ORG from the branch text.
        SqlText = "select Location from Airline_Branch where Branch='" & Replace(ComboBoxBranch.Text, "'", "''") & "'"
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        If Not ds.Tables("AirlineLocation") Is Nothing Then
            ds.Tables("AirlineLocation").Clear()
        End If
        da.Fill(ds, "AirlineLocation")
        PopulateComboV2(ComboBoxLocation, ds.Tables("AirlineLocation"), "Location", "Location")
        ' Only the first space-separated word of the branch text is matched against CityName: a
        ' branch shown as "Alpha Main" looks up the city "Alpha" and puts its CityCode in
        ' ComboBoxORG.
        ComboBoxORG.Text = GetSingleData("Airline_city", "CityCode", "select Top 1 CityCode from Airline_city Where CityName='" & Replace(ComboBoxBranch.Text.Split(" ")(0).Trim, "'", "''") & "'")
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' Changing the sender type throws away all entered items, rates and due details, because
    ''' prices and customers depend on the type.
    ''' </summary>
    Private Sub ComboBoxParcelSenderType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxParcelSenderType.SelectedIndexChanged
        clearfields()
        TextBoxParcelSender.Text = ""
        ComboBoxCustomer.Text = ""
        TextBoxItemFixedRate.Text = ""
        TextBoxItemMaxQuantityForFixedRate.Text = ""
        TextBoxItemIncrementRatePerPc.Text = ""
        TextBoxItemFixedRate.Text = ""
        ' A corporate sender's name is not typed. It is copied from ComboBoxCustomer when a
        ' customer is picked.
        TextBoxParcelSender.Enabled = IIf(ComboBoxParcelSenderType.Text.Trim.ToUpper = "CORPORATE", False, True)
        DataGridView1.Rows.Clear()
        TextBoxDue.Text = ""
        TextBoxDueDetails.Text = ""
        GroupBoxCustomer.Enabled = False
        TextBoxAuthorizePersonID.Enabled = False
        TextBoxAuthorizePersonName.Enabled = False
        TextBoxAuthorizePersonDesignation.Enabled = False
        TextBoxChange.Visible = True

        ' Every matching customer yields a row with a blank name and code 0. For non-corporate
        ' types the customer list therefore holds only blank entries. Real names are loaded only
        ' in the Corporate branch below.
        SqlText = "select ' ' as CustomerName, '0' as Customer_Code from Customer Where CustomerActive=1 and Customer_Type='" & Replace(ComboBoxParcelSenderType.Text, "'", "''") & "'"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If Not dsSales.Tables("Airline_CUSTOMER") Is Nothing Then
            dsSales.Tables("Airline_CUSTOMER").Clear()
        End If
        da.Fill(dsSales, "Airline_CUSTOMER")
        If dsSales.Tables("Airline_CUSTOMER").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxCustomer, dsSales.Tables("Airline_CUSTOMER"), "CustomerName", "CustomerName")
        End If
        ' The discount defaults to 0 and becomes 100 for Official senders.
        TextBoxDiscountPercent.Text = 0
        If ComboBoxParcelSenderType.Text = "Corporate" Then

            ' The leading blank row lets the user pick no customer. UNION also merges customers
            ' whose name and code are identical into one entry.
            SqlText = "select ' ' as CustomerName, '0' as Customer_Code Union select  CUSTOMER_NAME as CustomerName, CUSTOMER_CODE from customer Where CustomerActive=1 and Customer_Type='" & Replace(ComboBoxParcelSenderType.Text, "'", "''") & "'"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If Not dsSales.Tables("Airline_Corporate_CUSTOMER") Is Nothing Then
                dsSales.Tables("Airline_Corporate_CUSTOMER").Clear()
            End If
            da.Fill(dsSales, "Airline_Corporate_CUSTOMER")
            If dsSales.Tables("Airline_Corporate_CUSTOMER").Rows.Count > 0 Then
                PopulateComboV2(ComboBoxCustomer, dsSales.Tables("Airline_Corporate_CUSTOMER"), "CustomerName", "CustomerName")
            End If
            ' The authorised-person fields and the customer group are usable only for corporate
            ' senders, and the change box is hidden for them.
            GroupBoxCustomer.Enabled = True
            TextBoxAuthorizePersonID.Enabled = True
            TextBoxAuthorizePersonName.Enabled = True
            TextBoxAuthorizePersonDesignation.Enabled = True
            TextBoxChange.Visible = False
        ElseIf ComboBoxParcelSenderType.Text = "Official" Then
            TextBoxDiscountPercent.Text = "100"
        End If
    End Sub

    ''' <summary>
    ''' Picking another customer clears the item grid and both connecting-flight legs, so rates are
    ''' taken again for the new sender.
    ''' </summary>
    Private Sub ComboBoxCustomer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCustomer.SelectedIndexChanged
        DataGridView1.Rows.Clear()
        ComboBoxFlightCon2DEST.Text = ""
        ComboBoxFlightCon2ORG.Text = ""
        TextBoxFlightCon2.Text = ""
        ComboBoxFlightCon1DEST.Text = ""
        ComboBoxFlightCon1ORG.Text = ""
        TextBoxFlightCon1.Text = ""
        TextBoxParcelSender.Text = ComboBoxCustomer.Text
        If ComboBoxParcelSenderType.Text = "Corporate" Then
            ' For corporate senders the customer name becomes the due details, which
            ' ButtonSave_Click appends to OtherPaymentDetails.
            TextBoxDueDetails.Text = ComboBoxCustomer.Text
        End If
        ' Contact is the mobile number of the first customer row with this exact name, or whatever
        ' GetSingleData returns when none is found.
        TextBoxParcelSenderContact.Text = GetSingleData("customer", "CustomerPhone", "select Top 1 CUSTOMER_MOBILE as CustomerPhone  from customer Where CUSTOMER_NAME='" & Replace(ComboBoxCustomer.Text, "'", "''") & "'")

        TextBoxItemFixedRate.Text = ""
        TextBoxItemMaxQuantityForFixedRate.Text = ""
        TextBoxItemIncrementRatePerPc.Text = ""

    End Sub

    ''' <summary>
    ''' FormPrintDocument.AirlineMailParcel is given eRtbReport and the parcel ID before printing;
    ''' PrintPage then pages through eRtbReport's text. Both handlers are attached to a fresh
    ''' PrintDocument on each click.
    ''' </summary>
    Private Sub ButtonStiker_Click(sender As Object, e As EventArgs) Handles ButtonStiker.Click
        Dim PrintDialog As New PrintDialog()
        Dim PrintDocument1 As New System.Drawing.Printing.PrintDocument
        AddHandler PrintDocument1.PrintPage, AddressOf PrintDocument1_PrintPage
        AddHandler PrintDocument1.BeginPrint, AddressOf PrintDocument1_BeginPrint
        FormPrintDocument.AirlineMailParcel(eRtbReport, TextBoxParcelID.Text)
        If CheckBoxDisplayReport.Checked = True Then
            Try
                PrintDialog.Document = PrintDocument1
                ' Margins are in hundredths of an inch, so 10 is a tenth of an inch on each side.
                ' OriginAtMargins makes drawing start at the margin corner instead of the paper
                ' edge.
                PrintDocument1.DefaultPageSettings.Margins = New Drawing.Printing.Margins(10, 10, 10, 10)
                PrintDocument1.OriginAtMargins = True
                Dim PrintPrev1 As New PrintPreviewDialog
                With PrintPrev1
                    .WindowState = FormWindowState.Maximized
                    .MdiParent = MdiParent
                    .Document = PrintDocument1
                    ' Zoom 1.5 shows the preview at 150 percent.
                    .PrintPreviewControl.Zoom = 1.5
                    .Show()
                End With
            Catch ex As Exception
                Conn.Close()
                Me.Cursor = Cursors.Default
                MessageBox.Show(ex.Message)
            End Try
        Else
            Try
                PrintDocument1.DefaultPageSettings.Margins = New Drawing.Printing.Margins(10, 10, 10, 10)
                PrintDocument1.OriginAtMargins = True
                PrintDocument1.Print()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Print is given the offset to start from and returns the offset to continue from, which
        ' becomes the next call's start. With 5000 characters, if the first page ends at 2100 the
        ' result is below 5000, so another page is requested.
        checkPrint = eRtbReport.Print(checkPrint, eRtbReport.TextLength, e)
        If checkPrint < eRtbReport.TextLength Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    ''' <summary>
    ''' Preview and printing each raise BeginPrint, so resetting checkPrint here makes every run
    ''' start from the first character instead of where the last one stopped.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        checkPrint = 0
    End Sub

    ''' <summary>
    ''' Shows or prints the parcel's bill (CrystalReport_Airline_MailParcel_Invoice), with the
    ''' parcel number as a barcode, as the VAT challan is printed.
    ''' </summary>
    Private Sub printBill(ParcelID As String)
        ' The two ? markers are bound by position: EntryBy is added first, then ID, matching their
        ' order in the text.
        SqlText = "Exec Airline_spReports @ReportName='Mail Parcel Invoice', @DateFrom='1/1/2000', @DateTo='1/1/2000', @Administrator=0, @EntryBy=?, @BankReconciliationStatus='', @DepositType='', @InvoiceNo='', @ID=?, @ReceiptNumber='', @ReceiveFromType='', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@EntryBy", UserName)
            cmd.Parameters.AddWithValue("@ID", ParcelID)
            da.SelectCommand = cmd
            dsSales.EnforceConstraints = False
            ' A single Try covers both the query and the report here, so any exception, not only
            ' OleDbException, is shown and the report is skipped.
            If Not dsSales.Tables("SalesInvoice") Is Nothing Then dsSales.Tables("SalesInvoice").Clear()
            da.Fill(dsSales, "SalesInvoice")
            DrawBarCode(ParcelID, PictureBoxParcelIDBarcode, 1, 18)
            For Each row As DataRow In dsSales.Tables("SalesInvoice").Rows
                ' The image is converted again for each row. Every row ends up with identical
                ' barcode bytes.
                row("ParcelIDBarCode") = ConvertImagetoBytes(PictureBoxParcelIDBarcode.Image)
            Next
            Dim rptDoc As New ReportDocument
            rptDoc.Load(ResourcePath & "\Reports\CrystalReport_Airline_MailParcel_Invoice.rpt")
            rptDoc.SetDataSource(dsSales.Tables("SalesInvoice"))
            If CheckBoxDisplayReport.Checked Then
                With New Report
                    .CrystalReportViewer1.ReportSource = rptDoc
                    .WindowState = FormWindowState.Maximized
                    .MdiParent = MdiParent
                    .Show()
                End With
            Else
                ReportByPrinter(rptDoc)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Prints the report on the POS printer, as many copies as the copies box says, as the
    ''' payment collection forms do.
    ''' </summary>
    Private Sub ReportByPrinter(ByVal Report As ReportDocument)
        ' Applying the report's own stored margins makes them the margins used for this print job.
        Report.PrintOptions.ApplyPageMargins(Report.PrintOptions.PageMargins)
        ' An empty PosPrinterName keeps the printer saved in the report file.
        If PosPrinterName <> "" Then Report.PrintOptions.PrinterName = PosPrinterName
        ' Val reads the leading number of the copies text: "3" prints 3 copies, and empty or
        ' non-numeric text gives 0. A page range of 0 to 0 asks Crystal Reports for all pages,
        ' uncollated.
        Report.PrintToPrinter(CInt(Val(ComboBoxCopies.Text)), False, 0, 0)
    End Sub

    ''' <summary>
    ''' Books the parcel: the next ParcelID, the parcel row and one row per item; a corporate
    ''' sender's credit grows by the net bill (the edit form's void takes it back). Then the bill is
    ''' printed and the form cleared for the next parcel.
    ''' </summary>
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        ' Nothing is written unless NotValidData returns False and the user answers Yes.
        If NotValidData() = True Then Exit Sub
        If MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' IDs are cast to numbers before MAX so "10" ranks above "9". With IDs 41 and 42 the next
        ' is 43, and an empty table gives coalesce(NULL,0)+1 = 1.
        ParcelID = GetSingleData("Airline_Mail_Parcel", "ParcelID", "select coalesce(max(cast(ParcelID as Numeric(18,0))),0)+1 as ParcelID from Airline_Mail_Parcel")
        ' There are 25 columns but only 24 markers, because ParcelDate is taken from the server's
        ' getdate().
        SqlText = "INSERT INTO Airline_Mail_Parcel ([ParcelID],[ParcelDate],[ParcelSender],[ParcelSenderContact],[ParcelSenderAddress],[ParcelSenderType],[ParcelReceiver],[ParcelReceiverContact],[ParcelReceiverAddress],[TotalBill],[VAT],[Charge],[Discount],[NetBill],[CashPayment],[OtherPayment],[OtherPaymentDetails],[Due],[Remarks],[EntryBy],[EntryByDesignation],[Sector],[FlightNo],[ORG],[DEST]) VALUES (?,getdate(),?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?);"
        cmd = New OleDbCommand(SqlText, Conn)
        ' The 24 values must stay in the column-list order, since OleDb binds ? by position and
        ' the @p names are only labels. CDbl throws on empty or non-numeric totals, while Val
        ' yields 0 and reads leading digits, so Val("12abc") is 12.
        For Each v As Object In {ParcelID, TextBoxParcelSender.Text, TextBoxParcelSenderContact.Text, TextBoxParcelSenderAddress.Text, ComboBoxParcelSenderType.Text, TextBoxParcelReceiver.Text, TextBoxParcelReceiverContact.Text, TextBoxParcelReceiverAddress.Text,
                CDbl(TextBoxTotalAmount.Text), CDbl(TextBoxTotalVAT.Text), CDbl(TextBoxTotalServiceCharge.Text), CDbl(TextBoxTotalDiscount.Text), CDbl(TextBoxTotalDue.Text), Val(TextBoxCashPayment.Text), Val(TextBoxOtherPayment.Text),
                ComboBoxOtherPaymentMethod.Text & "#" & TextBoxOtherDetails.Text & TextBoxDueDetails.Text, Val(TextBoxDue.Text), TextBoxRemarks.Text, UserName, UserDesignation, ComboBoxORG.Text & "-" & ComboBoxDEST.Text, TextBoxFlightNo.Text, ComboBoxORG.Text, ComboBoxDEST.Text}
            cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, v)
        Next
        For Each row As DataGridViewRow In DataGridView1.Rows
            ' Each grid row appends another INSERT to the same command and continues the parameter
            ' sequence, so three items add 18 parameters after the first 24. The whole batch runs
            ' in one ExecuteNonQuery.
            cmd.CommandText &= " INSERT INTO Airline_Mail_Parcel_Items ([ParcelID],[Item],[Weight],[Quantity],[Amount],[VAT]) VALUES (?,?,?,?,?,?);"
            For Each v As Object In {ParcelID, row.Cells("ItemCode").Value, Val(row.Cells("ItemWeight").Value), Val(row.Cells("Quantity").Value), Val(row.Cells("NetItemTotal").Value), Val(row.Cells("ItemVAT").Value)}
                cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, v)
            Next
        Next
        If ComboBoxParcelSenderType.Text = "Corporate" Then
            ' coalesce treats a NULL CurrentCredit as 0, so a first corporate bill of 500 sets it
            ' to 500. The customer is matched by name from ComboBoxCustomer.
            cmd.CommandText &= " Update Customer Set CurrentCredit=coalesce(CurrentCredit,0)+? Where Customer_Name=?;"
            cmd.Parameters.AddWithValue("@NetBill", CDbl(TextBoxTotalDue.Text))
            cmd.Parameters.AddWithValue("@CustomerName", ComboBoxCustomer.Text)
        End If
        ' The connection is opened by hand for ExecuteNonQuery. The adapter fills elsewhere in the
        ' form work on a closed connection and open it themselves.
        Conn.Open()
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        ' The new ID is shown in TextBoxParcelID before printing. The bill is printed before
        ' clearfields runs.
        TextBoxParcelID.Text = ParcelID
        printBill(ParcelID)
        clearfields()
    End Sub

    ''' <summary>Item rates are looked up only once the form is on screen (see ComboBoxItemName_SelectedIndexChanged).</summary>
    Private Sub Airline_MailParcel_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        DisplayStatus = True
    End Sub
End Class
