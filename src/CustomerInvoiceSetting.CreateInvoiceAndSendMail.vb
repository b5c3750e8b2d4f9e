' Builds customer invoices from saved invoice formats, lets the user enter line items and totals,
' and renders each invoice as a report that is saved as a PDF and can be mailed. Invoice formats
' are listed in DataGridView1, line items in DataGridView2, and created invoices in DataGridView3,
' whose clicked number feeds the show and send buttons. NewInvoice, ButtonPrint_Click and
' ButtonSendMail_Click share one sequence: run spInventoryReport1 for an invoice number into the
' "Report" table, replace each <MonthName> tag, and bind the table to oRptInv. The bill boxes are
' linked by TextChanged handlers, so setting one box recalculates the boxes that depend on it.
' SqlText, cmd, Conn and the named tables are shared form-level state that each handler overwrites
' before use.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports AlnoLia.ModuleCrystalReportPrint
Imports System.Windows.Forms.CheckBox
Imports System.Windows.Forms
Partial Public Class CustomerInvoiceSetting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' GotFocus and MouseHover turn the Save caption red, and LostFocus and MouseLeave set it back
    ''' to black.
    ''' </summary>
    Private Sub btnSave_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.GotFocus
        btnSave.ForeColor = Color.Red
    End Sub

    Private Sub btnSave_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.LostFocus
        btnSave.ForeColor = Color.Black
    End Sub

    Private Sub btnSave_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.MouseHover
        btnSave.ForeColor = Color.Red
    End Sub

    Private Sub btnSave_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.MouseLeave
        btnSave.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Stores the caller's combo box and integer flag in the form-level fields cbo and Checker.
    ''' </summary>
    Public Sub passCombobox(ByRef pcbo As ComboBox, ByVal pchecker As Integer)
        cbo = pcbo
        Checker = pchecker
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        Dim pString As String
        ' Escaping [ as [[] stops Like from reading it as the start of a character class, so
        ' typing a[1 gives the pattern *A[[]1*.
        pString = "*" & TextBoxSearchValue.Text.ToUpper().Replace("[", "[[]") & "*"
        For i = 0 To DataGridView1.Rows.Count - 1
            ' Like with * on both sides is a substring match, made case-insensitive by ToUpper. An
            ' empty search gives "**" and shows every row. The characters ? and # in the search
            ' text act as Like wildcards, and [ is matched as itself.
            DataGridView1.Rows(i).Visible = IIf(DataGridView1(col, i).Value.ToString.ToUpper Like pString, True, False)
        Next
    End Sub

    Private Sub ComboBoxInvoiceForCustomer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxInvoiceForCustomer.SelectedIndexChanged
        ' Looks up the customer code for the selected name. Single quotes are doubled so a name
        ' containing an apostrophe still forms a valid SQL literal.
        TextBoxInvoiceForCustomer.Text = GetSingleData("Customer", "CUSTOMER_CODE", "select CUSTOMER_CODE from Customer Where CUSTOMER_NAME='" & Replace(ComboBoxInvoiceForCustomer.Text, "'", "''") & "'")
    End Sub
    ''' <summary>
    ''' The new row's number equals the row count after the add, so numbering starts at 1. Assigning
    ''' each cell fires DataGridView2_CellValueChanged, which updates the item bill as the row fills
    ''' in.
    ''' </summary>
    Private Sub ButtonItemAdd_Click(sender As Object, e As EventArgs) Handles ButtonItemAdd.Click
        If TextBoxInvoiceItem.Text <> "" Then
            DataGridView2.Rows.Add()
            DataGridView2.Item("InvoiceItemNo", DataGridView2.Rows.Count - 1).Value = DataGridView2.Rows.Count
            DataGridView2.Item("InvoiceItem", DataGridView2.Rows.Count - 1).Value = Trim(TextBoxInvoiceItem.Text)
            DataGridView2.Item("InvoiceItemDetails", DataGridView2.Rows.Count - 1).Value = Trim(TextBoxInvoiceItemDetails.Text)
            DataGridView2.Item("InvoiceItemQty", DataGridView2.Rows.Count - 1).Value = Trim(TextBoxInvoiceItemQty.Text)
            DataGridView2.Item("InvoiceItemQtyUnit", DataGridView2.Rows.Count - 1).Value = Trim(TextBoxInvoiceItemQtyUnit.Text)
            DataGridView2.Item("InvoiceItemUnitPrice", DataGridView2.Rows.Count - 1).Value = Trim(TextBoxInvoiceItemUnitPrice.Text)
            ' Val reads only the leading number, so "3 kg" counts as 3 and non-numeric text counts
            ' as 0; quantity 3 at price 12.5 gives 37.5.
            DataGridView2.Item("InvoiceItemTotalPrice", DataGridView2.Rows.Count - 1).Value = Val(Trim(TextBoxInvoiceItemQty.Text)) * Val(Trim(TextBoxInvoiceItemUnitPrice.Text))
            ' Only the item name is cleared, so the other boxes keep their values for the next
            ' entry.
            TextBoxInvoiceItem.Text = ""
        End If
    End Sub

    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        ' A RowIndex of -1 means the header was clicked, which has no item to load.
        If e.RowIndex < 0 Then Exit Sub
        ' The row's values are copied back into the entry boxes. Total price is left out because
        ' it is always recomputed from quantity and price.
        TextBoxInvoiceItem.Text = DataGridView2.Item("InvoiceItem", e.RowIndex).Value
        TextBoxInvoiceItemDetails.Text = DataGridView2.Item("InvoiceItemDetails", e.RowIndex).Value
        TextBoxInvoiceItemQty.Text = DataGridView2.Item("InvoiceItemQty", e.RowIndex).Value
        TextBoxInvoiceItemQtyUnit.Text = DataGridView2.Item("InvoiceItemQtyUnit", e.RowIndex).Value
        TextBoxInvoiceItemUnitPrice.Text = DataGridView2.Item("InvoiceItemUnitPrice", e.RowIndex).Value
    End Sub

    Private Sub ButtonItemDelete_Click(sender As Object, e As EventArgs) Handles ButtonItemDelete.Click
        If DataGridView2.CurrentRow Is Nothing Then Exit Sub
        DataGridView2.Rows.RemoveAt(DataGridView2.CurrentRow.Index)
        ' The amount subtracted comes from the entry boxes, which hold the last row loaded by
        ' DataGridView2_CellClick, not from the removed row.
        TextBoxItemBill.Text = Val(TextBoxItemBill.Text) - Val(Trim(TextBoxInvoiceItemQty.Text)) * Val(Trim(TextBoxInvoiceItemUnitPrice.Text))
        ' Renumbering keeps item numbers contiguous, so deleting row 2 of 4 leaves 1, 2, 3.
        For i = 0 To DataGridView2.Rows.Count - 1
            DataGridView2.Item("InvoiceItemNo", i).Value = i + 1
        Next
    End Sub

    Private Sub TextBoxItemBill_TextChanged(sender As Object, e As EventArgs) Handles TextBoxItemBill.TextChanged
        calculateNetBill()

    End Sub
    Private Sub calculateNetBill()
        ' Total is item bill minus discount plus charges, and net is total plus VAT. For example,
        ' items 1000, discount 50 and charges 20 give a total of 970. With VAT of 48.5, net is
        ' 1018.5.
        Me.TextBoxInvoiceTotalBill.Text = Val(Me.TextBoxItemBill.Text) - Val(Me.TextBoxInvoiceDiscount.Text) + Val(Me.TextBoxInvoiceCharges.Text)
        Me.TextBoxInvoiceNetBill.Text = Val(Me.TextBoxInvoiceTotalBill.Text) + Val(Me.TextBoxInvoiceVat.Text)

    End Sub
    Private Sub TextBoxInvoiceDiscount_TextChanged(sender As Object, e As EventArgs) Handles TextBoxInvoiceDiscount.TextChanged
        calculateNetBill()
    End Sub

    Private Sub TextBoxInvoiceCharges_TextChanged(sender As Object, e As EventArgs) Handles TextBoxInvoiceCharges.TextChanged
        calculateNetBill()
    End Sub

    Private Sub TextBoxInvoiceVat_TextChanged(sender As Object, e As EventArgs) Handles TextBoxInvoiceVat.TextChanged
        calculateNetBill()
    End Sub

    Private Sub TextBoxInvoiceVatP_TextChanged(sender As Object, e As EventArgs) Handles TextBoxInvoiceVatP.TextChanged
        ' VAT is the total times the percent divided by 100, so 970 at 5 gives 48.5. Setting it
        ' fires TextBoxInvoiceVat_TextChanged, which refreshes the net bill.
        TextBoxInvoiceVat.Text = Val(Me.TextBoxInvoiceTotalBill.Text) * Val(Me.TextBoxInvoiceVatP.Text) * 0.01
    End Sub

    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        Try
            ' Lists invoices whose date, with time dropped by the cast, falls between the two
            ' pickers inclusive. The customer name comes from a correlated subquery. Dates are
            ' inserted as text in the current culture's default format.
            SqlText = "SELECT [InvoiceNumber],[InvoiceDate],[InvoiceForCustomer],[InvoiceType],[EntryBy],(Select Customer_Name from Customer where Customer_Code=InvoiceForCustomer) as CustomerName FROM [CustomerInvoice] Where cast(InvoiceDate as date)>='" & DTPFrom.Value.Date & "' and cast(InvoiceDate as date)<='" & DTPTo.Value.Date & "'"
            LoadInvoiceData(SqlText)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ButtonCreateInvoice_Click(sender As Object, e As EventArgs) Handles ButtonCreateInvoice.Click
        If IsNothing(DataGridView1.CurrentRow) Then
            MessageBox.Show("Select invoice format.", belnelor)
        Else
            ' Inactive formats are refused here. NewInvoice returns an empty string on success and
            ' the error text otherwise.
            If Not DataGridView1.Item("InvoiceActive", DataGridView1.CurrentRow.Index).Value Then
                MessageBox.Show("Invoice format is not active", belnelor)
            Else

                If NewInvoice(DateTimePickerInvoiceDate.Value.Date & " " & DateTimePickerInvoiceTime.Value.ToLongTimeString, Me.DataGridView1.Item("InvoiceForCustomer", Me.DataGridView1.CurrentRow.Index).Value, Me.DataGridView1.Item("InvoiceType", Me.DataGridView1.CurrentRow.Index).Value, Me.DataGridView1.Item("InvoiceToEmail", Me.DataGridView1.CurrentRow.Index).Value, Me.DataGridView1.Item("InvoiceSubject", Me.DataGridView1.CurrentRow.Index).Value) <> "" Then
                    MessageBox.Show("Invoice Not Created.", belnelor)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Holds the number NewInvoice produced last, for this form's lifetime. It starts empty, so the
    ''' first call never waits.
    ''' </summary>
    Private lastGeneratedInvoiceNumber As String = ""

    ''' <summary>
    ''' Steps run in order: insert the invoice row, reload the day's list, fetch and tag the report
    ''' data, save the PDF, then optionally mail. A failure returns its message but leaves earlier
    ''' steps done, so the row can exist without a PDF.
    ''' </summary>
    Private Function NewInvoice(ByVal pInvoiceDate As Date, ByVal pCustomerID As String, ByVal pInvoiceType As String, ByVal pEmailAddress As String, ByVal pMailSubject As String) As String
        Dim xlst_imageNumber As String
        Try
            ' Timer1 is switched off on every call; ButtonCreateInvoiceAll_Click switches it on
            ' before its loop.
            Timer1.Enabled = False
            ' The invoice number is local time down to the second followed by the customer code.
            ' "HH" is the 24-hour clock, so customer C01 at 2:05:09 PM ends in "140509C01". A
            ' number equal to the last one made here waits for the next second.
            xlst_imageNumber = Date.Now.ToString("yyyyMMddHHmmss") & pCustomerID
            Do While xlst_imageNumber = lastGeneratedInvoiceNumber
                Threading.Thread.Sleep(100)
                xlst_imageNumber = Date.Now.ToString("yyyyMMddHHmmss") & pCustomerID
            Loop
            lastGeneratedInvoiceNumber = xlst_imageNumber
            ' The INSERT runs when LoadData is filled in the next steps and returns no rows. The
            ' date is written with the culture's default Date-to-text conversion.
            SqlText = "INSERT INTO CustomerInvoice ([InvoiceNumber],[InvoiceDate],[InvoiceForCustomer],[InvoiceType],[EntryBy]) VALUES ('" & Replace(xlst_imageNumber, "'", "''") & "','" & pInvoiceDate & "','" & Replace(pCustomerID, "'", "''") & "','" & Replace(pInvoiceType, "'", "''") & "','" & Replace(UserName, "'", "''") & "')"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("LoadData") IsNot Nothing Then
                ds.Tables("LoadData").Clear()
            End If
            da.Fill(ds, "LoadData")

            ' Refreshes the invoice list for the invoice's day so the new invoice appears with its
            ' customer name.
            SqlText = "Select *,(Select Customer_Name from Customer where Customer_Code=InvoiceForCustomer) as CustomerName From CustomerInvoice where cast(InvoiceDate as date)='" & pInvoiceDate & "';"
            LoadInvoiceData(SqlText)


            ' The invoice number is the sixth argument to spInventoryReport1. The Report table is
            ' cleared first so rows from an earlier invoice don't stay in it.
            SqlText = "exec spInventoryReport1 '2018-02-17 18:54:38.733','2022-02-19 18:54:38.733','CustomerInvoice','','','" & Replace(xlst_imageNumber, "'", "''") & "'"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' Constraint checking is turned off so the rows the procedure returns can load into
            ' the Report table.
            ds.EnforceConstraints = False
            If ds.Tables("Report") IsNot Nothing Then
                ds.Tables("Report").Clear()
            End If
            da.Fill(ds, "Report")

            ' Takes the month before the invoice date as full month name and year in the current
            ' culture, so a January invoice gives December of the previous year. If the procedure
            ' returns no rows, Rows(0) throws and the message is returned.
            Dim pMonthName = DateAdd(DateInterval.Month, -1, ds.Tables("Report").Rows(0).Item("InvoiceDate")).ToString("MMMM, yyyy")

            ' Every row gets the same month text in its subject, body and header wherever the tag
            ' appears.
            For i = 0 To ds.Tables("Report").Rows.Count - 1
                ds.Tables("Report").Rows(i).Item("InvoiceSubject") = ds.Tables("Report").Rows(i).Item("InvoiceSubject").ToString.Replace("<MonthName>", pMonthName)
                ds.Tables("Report").Rows(i).Item("InvoiceBody") = ds.Tables("Report").Rows(i).Item("InvoiceBody").ToString.Replace("<MonthName>", pMonthName)
                ds.Tables("Report").Rows(i).Item("InvoiceHeader") = ds.Tables("Report").Rows(i).Item("InvoiceHeader").ToString.Replace("<MonthName>", pMonthName)
            Next
            oRptInv.SetDataSource(ds.Tables("Report"))

            Dim PdfFileName As String
            ' The PDF file takes its name from the invoice number, so each invoice has its own
            ' file.
            PdfFileName = "D:\Belnelor\ERPReports\CustomerInvoice\" & xlst_imageNumber & ".pdf"
            SavePdfFile(PdfFileName, oRptInv)

            If CheckBoxSendMail.Checked = True Then
                ' The recipient is found by joining the invoice to its setting on customer and
                ' type. The subject is the first report row's subject after tag replacement.
                Send_EMail(PdfFileName, GetSingleData("CustomerInvoice", "InvoiceToEmail", "select InvoiceToEmail from CustomerInvoice i inner join CustomerInvoiceSetting s on i.InvoiceForCustomer=s.InvoiceForCustomer and i.InvoiceType=s.InvoiceType and InvoiceNumber='" & Replace(xlst_imageNumber, "'", "''") & "'"), MailFrom, ds.Tables("Report").Rows(0).Item("InvoiceSubject"), "Invoice No: " & xlst_imageNumber & " Attached", SmtpServer, True)
            End If
            Return ""
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    Private Sub ButtonCreateInvoiceAll_Click(sender As Object, e As EventArgs) Handles ButtonCreateInvoiceAll.Click
        Timer1.Enabled = True
        ' One failed customer does not stop the rest; each failure is listed with its error
        ' once all are done.
        Dim pNotCreated As String = ""
        For i = 0 To DataGridView1.Rows.Count - 1

            ' Rows whose format is inactive are skipped without any message.
            If DataGridView1.Item("InvoiceActive", i).Value Then
                Dim pError As String = NewInvoice(DateTimePickerInvoiceDate.Value.Date & " " & DateTimePickerInvoiceTime.Value.ToLongTimeString, DataGridView1.Item("InvoiceForCustomer", i).Value, DataGridView1.Item("InvoiceType", i).Value, Me.DataGridView1.Item("InvoiceToEmail", Me.DataGridView1.CurrentRow.Index).Value, Me.DataGridView1.Item("InvoiceSubject", Me.DataGridView1.CurrentRow.Index).Value)
                If pError <> "" Then pNotCreated = pNotCreated & DataGridView1.Item("InvoiceForCustomer", i).Value & " " & DataGridView1.Item("InvoiceType", i).Value & ": " & pError & vbCrLf
            End If

        Next
        ' Each failure appears on its own line as customer, type and error text.
        If pNotCreated <> "" Then MessageBox.Show("Invoice Not Created." & vbCrLf & pNotCreated, belnelor)
    End Sub

    Private Function SendEmail() As String

        Return ""
    End Function

    ''' <summary>
    ''' Bound to ButtonShowInvoice. It rebuilds the report for the number in TextBoxInvoiceNo and
    ''' opens it in a maximized viewer inside the same MDI parent.
    ''' </summary>
    Private Sub ButtonPrint_Click(sender As Object, e As EventArgs) Handles ButtonShowInvoice.Click
        SqlText = "exec spInventoryReport1 '2018-02-17 18:54:38.733','2022-02-19 18:54:38.733','CustomerInvoice','','','" & Replace(TextBoxInvoiceNo.Text, "'", "''") & "'"
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If ds.Tables("Report") IsNot Nothing Then
                ds.Tables("Report").Clear()
            End If
            da.Fill(ds, "Report")

            Dim pMonthName = DateAdd(DateInterval.Month, -1, ds.Tables("Report").Rows(0).Item("InvoiceDate")).ToString("MMMM, yyyy")

            For i = 0 To ds.Tables("Report").Rows.Count - 1
                ds.Tables("Report").Rows(i).Item("InvoiceSubject") = ds.Tables("Report").Rows(i).Item("InvoiceSubject").ToString.Replace("<MonthName>", pMonthName)
                ds.Tables("Report").Rows(i).Item("InvoiceBody") = ds.Tables("Report").Rows(i).Item("InvoiceBody").ToString.Replace("<MonthName>", pMonthName)
                ds.Tables("Report").Rows(i).Item("InvoiceHeader") = ds.Tables("Report").Rows(i).Item("InvoiceHeader").ToString.Replace("<MonthName>", pMonthName)
            Next
            oRptInv.SetDataSource(ds.Tables("Report"))

            Dim RptShow As Report
            RptShow = New Report
            RptShow.CrystalReportViewer1.ReportSource = oRptInv
            RptShow.WindowState = System.Windows.Forms.FormWindowState.Maximized
            RptShow.MdiParent = MdiParent
            RptShow.Show()
            ds.Tables("Report").Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub DataGridView3_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView3.CellClick
        If e.RowIndex < 0 Then Exit Sub
        ' The clicked invoice number becomes the input for the show and send buttons.
        TextBoxInvoiceNo.Text = Me.DataGridView3.Item("InvoiceNumber", e.RowIndex).Value

    End Sub
    ''' <summary>
    ''' Regenerates the PDF for the entered invoice and always mails it, unlike NewInvoice, where
    ''' mailing depends on CheckBoxSendMail.
    ''' </summary>
    Private Sub ButtonSendMail_Click(sender As Object, e As EventArgs) Handles ButtonSendMail.Click
        Try
            If TextBoxInvoiceNo.Text = "" Then
                MessageBox.Show("Select Invoice", belnelor)
                Exit Sub
            End If

            SqlText = "exec spInventoryReport1 '2018-02-17 18:54:38.733','2022-02-19 18:54:38.733','CustomerInvoice','','','" & Replace(TextBoxInvoiceNo.Text, "'", "''") & "'"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If ds.Tables("Report") IsNot Nothing Then
                ds.Tables("Report").Clear()
            End If
            da.Fill(ds, "Report")

            Dim pMonthName = DateAdd(DateInterval.Month, -1, ds.Tables("Report").Rows(0).Item("InvoiceDate")).ToString("MMMM, yyyy")

            For i = 0 To ds.Tables("Report").Rows.Count - 1
                ds.Tables("Report").Rows(i).Item("InvoiceSubject") = ds.Tables("Report").Rows(i).Item("InvoiceSubject").ToString.Replace("<MonthName>", pMonthName)
                ds.Tables("Report").Rows(i).Item("InvoiceBody") = ds.Tables("Report").Rows(i).Item("InvoiceBody").ToString.Replace("<MonthName>", pMonthName)
                ds.Tables("Report").Rows(i).Item("InvoiceHeader") = ds.Tables("Report").Rows(i).Item("InvoiceHeader").ToString.Replace("<MonthName>", pMonthName)
            Next
            oRptInv.SetDataSource(ds.Tables("Report"))

            Dim PdfFileName As String
            PdfFileName = "D:\Belnelor\ERPReports\CustomerInvoice\" & TextBoxInvoiceNo.Text & ".pdf"
            SavePdfFile(PdfFileName, oRptInv)

            Send_EMail(PdfFileName, GetSingleData("CustomerInvoice", "InvoiceToEmail", "select InvoiceToEmail from CustomerInvoice i inner join CustomerInvoiceSetting s on i.InvoiceForCustomer=s.InvoiceForCustomer and i.InvoiceType=s.InvoiceType and InvoiceNumber='" & Replace(TextBoxInvoiceNo.Text, "'", "''") & "'"), MailFrom, ds.Tables("Report").Rows(0).Item("InvoiceSubject"), "Invoice No: " & TextBoxInvoiceNo.Text & " Attached", SmtpServer, True)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Any change to the total clears both VAT boxes, and each clear fires its own handler, which
    ''' recalculates the net bill without VAT. The VAT percent therefore has to be entered after
    ''' discount and charges.
    ''' </summary>
    Private Sub TextBoxInvoiceTotalBill_TextChanged(sender As Object, e As EventArgs) Handles TextBoxInvoiceTotalBill.TextChanged
        TextBoxInvoiceVatP.Text = ""
        TextBoxInvoiceVat.Text = ""
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
    End Sub

    Private Sub ButtonMonthTagHeader_Click(sender As Object, e As EventArgs) Handles ButtonMonthTagHeader.Click
        ' The tag is padded with spaces so it doesn't join the surrounding words. It is replaced
        ' when a report is built.
        Me.TextBoxInvoiceHeader.AppendText(" <MonthName> ")
    End Sub

    Private Sub ButtonMonthTagSubject_Click(sender As Object, e As EventArgs) Handles ButtonMonthTagSubject.Click
        Me.TextBoxInvoiceSubject.AppendText(" <MonthName> ")
    End Sub

    Private Sub ButtonMonthTagBody_Click(sender As Object, e As EventArgs) Handles ButtonMonthTagBody.Click
        Me.TextBoxInvoiceBody.AppendText(" <MonthName> ")
    End Sub
    Private Sub DataGridView2_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellValueChanged
        ' Recomputes the item bill from every row on each cell change, so rows of 2 at 10 and 3 at
        ' 5 give 35. Setting TextBoxItemBill then triggers calculateNetBill.
        Dim lst_Bill As Double = 0
        For i = 0 To DataGridView2.Rows.Count - 1
            lst_Bill = lst_Bill + (Val(DataGridView2.Item("InvoiceItemQty", i).Value) * Val(DataGridView2.Item("InvoiceItemUnitPrice", i).Value))
        Next
        Me.TextBoxItemBill.Text = lst_Bill
    End Sub
End Class
