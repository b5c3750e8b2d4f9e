Imports System.Data.OleDb
Imports System.IO
Imports System.Net
Imports System.Net.Mail
Imports System.Text.RegularExpressions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Namespace Global.ClassLibraryMicrosoftVisualStudio

    ''' <summary>
    ''' The program's shared connection, query objects, signed-in user and settings, and the helpers
    ''' every form calls. LogIn fills the user and settings globals.
    ''' </summary>
    Public Module RegisterMicrosoftVisualStudio
        Public Conn As New OleDbConnection(Global.AlnoLia.My.Settings.ConnectionString)
        Public cmd As New OleDbCommand
        Public da As New OleDbDataAdapter
        Public ds As New DataSet
        Public SqlText As String = ""
        Public cmdresults As Integer

        ' Message box captions.
        Public belnelor As String = "AlnoLia"
        Public mazedatech As String = "AlnoLia"

        ' The signed-in user (DBUSERS, Members, EmployeeData) and the company (Company).
        Public UserName As String = ""
        Public UserType As String = ""
        Public UserFullName As String = ""
        Public UserDesignation As String = ""
        Public UserModuleAccess As String = ""
        Public UserReportAccess As String = ""
        Public UserScheduleCheck As Boolean
        Public USER_SYSTEM_ENTRY_FROM_1, USER_SYSTEM_ENTRY_TO_1, USER_SYSTEM_ENTRY_FROM_2, USER_SYSTEM_ENTRY_TO_2, USER_SYSTEM_ENTRY_FROM_3, USER_SYSTEM_ENTRY_TO_3 As String
        Public companyTitle As String = ""
        Public CompanyLogo As Image
        Public DatabaseName As String = ""
        Public ResourcePath As String = Application.StartupPath

        ' Settings: AdminPage (SystemLanguage, EmailModule), DefaultSettingInventory
        ' (InventoryStockZeroSale, SaleAutoCredit); the printers are chosen from Main's menu.
        Public SystemLanguage As String = "EN"
        Public EMailModule As Boolean
        Public InventoryStockZeroSale As Boolean
        Public SaleAutoCredit As Boolean
        Public PosPrinterName As String = ""
        Public RegularPrinterName As String = ""
        Public BarCodePrinterName As String = ""
        Public TagPrinterName As String = ""

        ' Registration slip, two-copy slip, POS slip and token layouts: Main_Shown loads them, the
        ' registration forms fill and print them.
        Public oRpt As New ReportDocument
        Public oRptDBL As New ReportDocument
        Public oRptPOS As New ReportDocument
        Public oRptToken As New ReportDocument

        ' Search forms hand their choice back in gSearchValue.
        Public gSearchValue As String = ""

        ' Analyser link: host address and port, the analyser picked, the last listener error, and the
        ' ASTM frames queued for the analyser (each is sent once and cleared; "" = nothing queued).
        Public IP As String = "127.0.0.1"
        Public port As Integer
        Public MachineName As String = ""
        Public MessageSave As String = ""
        Public gFrameENQ As String = ""
        Public gFrameSTX As String = ""
        Public gFrameETX As String = ""
        Public gFrameEOT As String = ""
        Public gFrameACK As String = ""
        Public gFrameOrder0 As String = ""
        Public gFrameOrder1 As String = ""
        Public gFrameOrder2 As String = ""
        Public gFrameOrder3 As String = ""

        ' Products returned from the sale screen (StockInProductReturn fills them, SalesLotWise reads
        ' them); the return form writes the running total into TextBoxProductReturnAmountGlobal.
        Public NumberOfProductReturned As Integer
        Public TotalReturnAmount As Double
        Public ReturnProductName(100), ReturnProductSaleDate(100), ReturnProductReturnDate(100), ReturnProductPrice(100), ReturnProductEntryOn(100) As String
        Public ReturnAmount(100), ReturnAmount_Cash(100) As Double
        Public TextBoxProductReturnAmountGlobal As New TextBox

        ''' <summary>
        ''' Runs the query WhereCond and returns FieldToReturn of its first row as text, or "" when
        ''' there is no row or the value is NULL. Uses its own adapter and table, so the caller's
        ''' ds, da, cmd and SqlText stay as they were. Values, when given, are bound to its ? markers in order.
        ''' </summary>
        Public Function GetSingleData(ByVal TableName As String, ByVal FieldToReturn As String, ByVal WhereCond As String, ByVal ParamArray Values() As Object) As String
            Dim dt As New DataTable(TableName)
            Using adapter As New OleDbDataAdapter(New OleDbCommand(WhereCond, Conn))
                For Each v As Object In Values
                    adapter.SelectCommand.Parameters.AddWithValue("?", v)
                Next
                adapter.Fill(dt)
            End Using
            If dt.Rows.Count = 0 Then Return ""
            Return dt.Rows(0)(FieldToReturn).ToString()
        End Function

        ''' <summary>True when TableName has no row whose FieldName is FieldValue (and FieldName2 is FieldValue2, when given).</summary>
        Public Function NoRecordExists(ByVal TableName As String, ByVal FieldName As String, ByVal FieldValue As String, ByVal FieldName2 As String, ByVal FieldValue2 As String) As Boolean
            Dim sql As String = "select count(*) from [" & TableName & "] Where [" & FieldName & "]=?"
            If FieldName2 <> "" Then sql &= " and [" & FieldName2 & "]=?"
            Using command As New OleDbCommand(sql, Conn)
                command.Parameters.AddWithValue("@" & FieldName, FieldValue)
                If FieldName2 <> "" Then command.Parameters.AddWithValue("@" & FieldName2, FieldValue2)
                Dim opened As Boolean = Conn.State <> ConnectionState.Open
                If opened Then Conn.Open()
                Try
                    Return CInt(command.ExecuteScalar()) = 0
                Finally
                    If opened Then Conn.Close()
                End Try
            End Using
        End Function

        ''' <summary>Replaces the combo's items with the field of each row of ds's table.</summary>
        Public Sub PopulateCombo(ByVal cbo As ComboBox, ByVal dsData As DataSet, ByVal TableName As String, ByVal FieldName As String)
            cbo.DataSource = Nothing
            cbo.Items.Clear()
            For Each row As DataRow In dsData.Tables(TableName).Rows
                cbo.Items.Add(row(FieldName).ToString())
            Next
        End Sub

        ''' <summary>Binds the combo to the table: it lists DisplayField and its SelectedValue is ValueField.</summary>
        Public Sub PopulateComboV2(ByVal cbo As ComboBox, ByVal dt As DataTable, ByVal DisplayField As String, Optional ByVal ValueField As String = "")
            cbo.DataSource = dt
            cbo.DisplayMember = DisplayField
            cbo.ValueMember = If(ValueField, "")
        End Sub

        ''' <summary>
        ''' Turns the single quotes typed in the form's text boxes (password boxes excepted) into
        ''' back quotes, so a value spliced into SQL can't end its literal.
        ''' </summary>
        Public Sub SingleQuoteReplace(ByVal parent As Control)
            For Each c As Control In parent.Controls
                If TypeOf c Is TextBox Then
                    Dim tb As TextBox = DirectCast(c, TextBox)
                    If tb.PasswordChar = Nothing AndAlso Not tb.UseSystemPasswordChar AndAlso tb.Text.Contains("'") Then tb.Text = tb.Text.Replace("'", "`")
                End If
                If c.HasChildren Then SingleQuoteReplace(c)
            Next
        End Sub

        Public Function ConvertImagetoBytes(ByVal img As Image) As Byte()
            If img Is Nothing Then Return Nothing
            Using ms As New MemoryStream
                img.Save(ms, Imaging.ImageFormat.Png)
                Return ms.ToArray()
            End Using
        End Function

        Public Function ConvertBytesToImage(ByVal ImageData As Object) As Image
            If ImageData Is Nothing OrElse IsDBNull(ImageData) OrElse DirectCast(ImageData, Byte()).Length = 0 Then Return Nothing
            Return Image.FromStream(New MemoryStream(DirectCast(ImageData, Byte())))
        End Function

        ''' <summary>
        ''' Draws Text as a Code 128 barcode into the picture box: BarWidth pixels for the narrowest
        ''' bar, BarHeight pixels high. Empty text clears the picture.
        ''' </summary>
        Public Sub DrawBarCode(ByVal Text As String, ByVal pb As PictureBox, ByVal BarWidth As Integer, ByVal BarHeight As Integer)
            If Text = "" Then pb.Image = Nothing : Exit Sub
            Dim writer As New ZXing.BarcodeWriter With {.Format = ZXing.BarcodeFormat.CODE_128,
                .Options = New ZXing.Common.EncodingOptions With {.Height = BarHeight, .PureBarcode = True}}
            writer.Options.Width = writer.Write(Text).Width * BarWidth
            ' A copy: the writer's bitmap sits on a buffer libgdiplus doesn't own (RotateFlip frees it).
            pb.Image = New Bitmap(writer.Write(Text))
        End Sub

        ''' <summary>Ctrl+B, Ctrl+I and Ctrl+U switch bold, italic and underline of the selected text.</summary>
        Public Sub getAutoRTF(ByVal rtb As RichTextBox, ByVal e As KeyEventArgs)
            If Not e.Control OrElse rtb.SelectionFont Is Nothing Then Exit Sub
            Dim style As FontStyle
            Select Case e.KeyCode
                Case Keys.B : style = FontStyle.Bold
                Case Keys.I : style = FontStyle.Italic
                Case Keys.U : style = FontStyle.Underline
                Case Else : Exit Sub
            End Select
            rtb.SelectionFont = New Font(rtb.SelectionFont, rtb.SelectionFont.Style Xor style)
            e.SuppressKeyPress = True
        End Sub

        ''' <summary>Prints the report on the default printer; copies is a number or its text.</summary>
        Public Sub ReportByRegularPrinter(ByVal Report As ReportDocument, ByVal copies As Object)
            Report.PrintOptions.ApplyPageMargins(Report.PrintOptions.PageMargins)
            If RegularPrinterName <> "" Then Report.PrintOptions.PrinterName = RegularPrinterName
            Report.PrintToPrinter(CInt(Val(copies)), False, 0, 0)
        End Sub

        Public Sub SavePdfFile(ByVal FileName As String, ByVal Report As ReportDocument)
            Dim folder As String = Path.GetDirectoryName(FileName)
            If folder <> "" AndAlso Not Directory.Exists(folder) Then Directory.CreateDirectory(folder)
            Dim diskOpts As New DiskFileDestinationOptions()
            diskOpts.DiskFileName = FileName
            With Report.ExportOptions
                .ExportDestinationType = ExportDestinationType.DiskFile
                .ExportFormatType = ExportFormatType.PortableDocFormat
                .DestinationOptions = diskOpts
                .FormatOptions = New PdfRtfWordFormatOptions()
            End With
            Report.Export()
        End Sub

        ''' <summary>Sends the mail to each valid address of MailTo (comma separated), with the file attached when Attach is set.</summary>
        Public Sub Send_EMail(ByVal AttachmentPath As String, ByVal MailTo As String, ByVal MailFrom As String, ByVal Subject As String, ByVal Body As String, ByVal SmtpServer As SmtpClient, ByVal Attach As Boolean)
            Dim emailvalidator As New Global.AlnoLia.RegexUtilities
            For Each Smail As String In MailTo.Split(","c)
                If emailvalidator.IsValidEmail(Smail.Trim) Then
                    Using MessageMail As New MailMessage(MailFrom, Smail.Trim, Subject, Body)
                        If Attach Then MessageMail.Attachments.Add(New Attachment(AttachmentPath))
                        SmtpServer.Send(MessageMail)
                    End Using
                End If
            Next
        End Sub

        ''' <summary>Shows the cutting distributions entered in the period, with their status, as the SCM cutting status report.</summary>
        Public Sub SCM_STATUS(ByVal DateFrom As Date, ByVal DateTo As Date)
            Try
                Dim dt As New DataTable("Report")
                Dim command As New OleDbCommand("select CuttingDistributionID, ScheduleNo, EmployeeID, DistributionBy, Department, DistributionStatus, EntryOn from scm_CuttingDistribution Where EntryOn between ? and ? order by EntryOn", Conn)
                command.Parameters.AddWithValue("@DateFrom", DateFrom)
                command.Parameters.AddWithValue("@DateTo", DateTo)
                Dim adapter As New OleDbDataAdapter(command)
                adapter.Fill(dt)
                Dim rpt As New ReportDocument()
                rpt.Load(ResourcePath & "\Reports\CrystalReport_scm_CuttingStatus.rpt")
                rpt.SetDataSource(dt)
                rpt.SetParameterValue("DateFrom", DateFrom)
                rpt.SetParameterValue("DateTo", DateTo)
                Dim frmReport As New Global.AlnoLia.Report()
                frmReport.CrystalReportViewer1.ReportSource = rpt
                frmReport.Text = "Cutting Status"
                frmReport.Show()
            Catch ex As Exception
                MessageBox.Show(ex.Message, belnelor)
            End Try
        End Sub

        ''' <summary>Shows the product's name and stock in hand.</summary>
        Public Sub ShowItemStock(ByVal ProductCode As String)
            Dim dt As New DataTable("ItemStock")
            Dim command As New OleDbCommand("select PRODUCT_NAME, PRODUCT_STOCK_IN_HAND from PRODUCT Where PRODUCT_CODE=?", Conn)
            command.Parameters.AddWithValue("@PRODUCT_CODE", ProductCode)
            Using adapter As New OleDbDataAdapter(command)
                adapter.Fill(dt)
            End Using
            If dt.Rows.Count = 0 Then
                MessageBox.Show("No product with code " & ProductCode, belnelor)
            Else
                MessageBox.Show(dt.Rows(0)("PRODUCT_NAME").ToString() & vbCrLf & "Stock: " & dt.Rows(0)("PRODUCT_STOCK_IN_HAND").ToString(), belnelor)
            End If
        End Sub

        ''' <summary>The number in English words, e.g. 1250 gives "One Thousand Two Hundred Fifty".</summary>
        Public Function NumberToWords(ByVal Number As Long) As String
            Dim ones() As String = {"Zero", "One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine", "Ten", "Eleven", "Twelve", "Thirteen", "Fourteen", "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"}
            Dim tens() As String = {"", "", "Twenty", "Thirty", "Forty", "Fifty", "Sixty", "Seventy", "Eighty", "Ninety"}
            If Number < 0 Then Return "Minus " & NumberToWords(-Number)
            If Number < 20 Then Return ones(CInt(Number))
            If Number < 100 Then Return tens(CInt(Number \ 10)) & If(Number Mod 10 > 0, " " & ones(CInt(Number Mod 10)), "")
            Dim units() As Long = {1000000000, 1000000, 1000, 100}
            Dim names() As String = {"Billion", "Million", "Thousand", "Hundred"}
            For i As Integer = 0 To units.Length - 1
                If Number >= units(i) Then
                    Return NumberToWords(Number \ units(i)) & " " & names(i) & If(Number Mod units(i) > 0, " " & NumberToWords(Number Mod units(i)), "")
                End If
            Next
            Return ""
        End Function

        ''' <summary>
        ''' Asks the payment service at PaymentLink for the transaction and returns the value of its
        ''' AmountField, or "" when it can't be had.
        ''' </summary>
        Public Function CheckEFTTransactionAmount(ByVal PaymentLink As String, ByVal UserName As String, ByVal UserPassword As String, ByVal PaymentTo As String, ByVal PaymentMethod As String, ByVal ContentType As String, ByVal AmountField As String, ByVal TransactionID As String) As String
            Try
                Dim fields As New Dictionary(Of String, String) From {{"UserName", UserName}, {"UserPassword", UserPassword}, {"PaymentTo", PaymentTo}, {"TransactionID", TransactionID}}
                Dim body As String
                If ContentType.ToLower.Contains("json") Then
                    body = "{" & String.Join(",", fields.Select(Function(f) """" & f.Key & """:""" & f.Value.Replace("\", "\\").Replace("""", "\""") & """")) & "}"
                Else
                    body = String.Join("&", fields.Select(Function(f) f.Key & "=" & Uri.EscapeDataString(f.Value)))
                End If
                Using client As New WebClient
                    client.Credentials = New NetworkCredential(UserName, UserPassword)
                    Dim reply As String
                    If PaymentMethod.ToUpper = "GET" Then
                        reply = client.DownloadString(PaymentLink & If(PaymentLink.Contains("?"), "&", "?") & String.Join("&", fields.Select(Function(f) f.Key & "=" & Uri.EscapeDataString(f.Value))))
                    Else
                        If ContentType <> "" Then client.Headers(HttpRequestHeader.ContentType) = ContentType
                        reply = client.UploadString(PaymentLink, If(PaymentMethod = "", "POST", PaymentMethod.ToUpper), body)
                    End If
                    Dim m As Match = Regex.Match(reply, """?" & Regex.Escape(AmountField) & """?\s*[:=>]\s*""?([-0-9.]+)")
                    Return If(m.Success, m.Groups(1).Value, "")
                End Using
            Catch ex As Exception
                Return ""
            End Try
        End Function
    End Module

End Namespace
