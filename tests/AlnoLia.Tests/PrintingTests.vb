Imports System.IO
Imports System.Reflection

''' <summary>
''' Print jobs end at the machine's default printer: CUPS's PDF printer (cups-pdf, set up by .ci/run),
''' which writes each job as a PDF in ~/PDF. Each test runs a form's own print path and reads the job's
''' text back from the PDF (pdftotext).
''' </summary>
Public Class PrintingTests
    ''' <summary>
    ''' Runs each form's own print path with no dialog expected and confirms the job by the text
    ''' pdftotext extracts from recent PDFs. Each test notes the time before printing and passes it
    ''' with an expected phrase to PrintedText, which polls the PDF folder until a matching job
    ''' appears or 30 seconds pass. Part here reads a control through the form's property of that
    ''' exact name, public or not.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    ''' <summary>Waits for a PDF printed after <paramref name="since"/> whose text holds <paramref name="text"/>.</summary>
    Public Shared Function PrintedText(ByVal since As DateTime, ByVal text As String) As String
        ' Path.Combine throws if HOME is unset.
        Dim folder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        ' Polls every 300 ms for up to 30 seconds and returns an empty string on timeout, so the
        ' caller's Contains checks then fail.
        Dim deadline As DateTime = Now.AddSeconds(30)
        Do
            If Directory.Exists(folder) Then
                For Each file As String In Directory.GetFiles(folder, "*.pdf")
                    ' Files last written more than a second before since are skipped, keeping
                    ' earlier jobs out while allowing a little timestamp slack.
                    If System.IO.File.GetLastWriteTime(file) < since.AddSeconds(-1) Then Continue For
                    ' The path is quoted for spaces, and - makes pdftotext write the text to
                    ' standard output.
                    Using reader As Process = Process.Start(New ProcessStartInfo("pdftotext", """" & file & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                        Dim found As String = reader.StandardOutput.ReadToEnd()
                        ' Reading to the end before waiting keeps a full output pipe from blocking
                        ' the exit.
                        reader.WaitForExit()
                        ' A recent PDF without the phrase is passed over and the search goes on.
                        If found.Contains(text) Then Return found
                    End Using
                Next
            End If
            Threading.Thread.Sleep(300)
        Loop While Now < deadline
        Return ""
    End Function

    ''' <summary>
    ''' NetBill 805 is the item's 700 plus 105 VAT.
    ''' </summary>
    <Fact>
    Public Sub TheMailParcelBillPrintsOnThePosPrinter()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into Airline_City (CityCode, AirportName) values ('DAC', 'Shahjalal'), ('CXB', 'Coxsbazar')")
        TestDatabase.Scalar("insert into Airline_Mail_Parcel (ParcelID, ParcelDate, ParcelSender, ParcelReceiver, ORG, DEST, NetBill, EntryBy) values ('7', datetime('now'), 'Printed Sender', 'Karim', 'DAC', 'CXB', 805, 'admin')")
        TestDatabase.Scalar("insert into Airline_Mail_Parcel_Items (ParcelID, Item, Weight, Quantity, Amount, VAT) values ('7', 'P1', 4, 1, 700, 105)")
        Dim started As DateTime = Now
        Using prompts As New Prompts, form As New Airline_MailParcel
            form.Show()
            Application.DoEvents()
            ' With the report display off, the bill goes straight to the printer.
            Part(Of CheckBox)(form, "CheckBoxDisplayReport").Checked = False
            Part(Of ComboBox)(form, "ComboBoxCopies").Text = "1"
            ' What ButtonSave runs once the parcel is booked.
            form.GetType().GetMethod("printBill", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {"7"})
            Assert.Empty(prompts.Messages)
        End Using
        Dim bill As String = PrintedText(started, "Printed Sender")
        Assert.Contains("Shahjalal", bill)
        Assert.Contains("805", bill)
    End Sub

    <Fact>
    Public Sub ABarcodeLabelPrintsThroughTheFormsOwnPrintDocument()
        TestDatabase.Fresh()
        Dim started As DateTime = Now
        Using prompts As New Prompts, form As New FormPrintBarCode
            form.Show()
            ' The label must carry the typed track number.
            Part(Of TextBox)(form, "TextBoxTrackNumber").Text = "26004711"
            Part(Of Button)(form, "ButtonPrint").PerformClick()
            Assert.Empty(prompts.Messages)
        End Using
        Assert.Contains("26004711", PrintedText(started, "26004711"))
    End Sub

    <Fact>
    Public Sub TheLastSaleReprintsOnThePosPrinter()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into PRODUCT (PRODUCT_CODE, PRODUCT_NAME, PRODUCT_SALES_PRICE, PRODUCT_ACTIVE) values ('P001', 'Printed Green Tea', 50, 1)")
        TestDatabase.Scalar("insert into SALES (INVOICE_NUMBER, SALES_DATE, SALE_AMOUNT, TOTAL_AMOUNT, CASH_AMOUNT, ENTRY_BY, SALES_STATUS) values (1, datetime('now', 'localtime'), 150, 150, 200, 'admin', 'A')")
        ' Three units at 50 make the 150 the receipt must show.
        TestDatabase.Scalar("insert into SALES_ITEMS (INVOICE_NUMBER, SALES_DATE, ITEM_CODE, QTY, AMT) select 1, SALES_DATE, 'P001', 3, 50 from SALES")
        Dim started As DateTime = Now
        Using prompts As New Prompts, form As New SalesLotWise
            form.Show()
            Application.DoEvents()
            Part(Of CheckBox)(form, "CheckBoxPOSPrint").Checked = True
            Part(Of CheckBox)(form, "CheckBoxAutoPrint").Checked = True
            Part(Of CheckBox)(form, "CheckBoxPrintChallan").Checked = False
            Part(Of Button)(form, "ButtonPrintLastSale").PerformClick()
            Assert.Empty(prompts.Messages)
        End Using
        Dim receipt As String = PrintedText(started, "Printed Green Tea")
        Assert.Contains("150", receipt)
    End Sub
End Class
