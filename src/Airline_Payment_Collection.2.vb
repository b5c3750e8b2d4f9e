Imports System.Data.SqlClient
Imports System.Data.DataTable
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class Airline_Payment_Collection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the grid with active payments (PaymentStatus=1) whose ReceiveDate falls between the
    ''' two pickers, both ends included. Non-administrators only ever see rows they entered.
    ''' </summary>
    Private Sub displaydata(ByVal dataType As String)
        Call SingleQuoteReplace(Me)
        SqlText = "SELECT [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[EntryOn],[Branch],coalesce([PSSRefNo],'') as PSSRefNo, coalesce(ReceiveFromID,'') as ReceiveFromID FROM [Airline_Payment_Collection] where PaymentStatus=1 and [ReceiveDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [ReceiveDate]<='" & DateTimePickerDateTo.Value.Date & "' and EntryBy='" & Replace(UserName, "'", "''") & "'"
        ' This must come after the non-admin query so an administrator sees every user's entries
        ' rather than only their own.
        If UserType = "Administrator" Then
            SqlText = "SELECT [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[EntryOn],[Branch],coalesce([PSSRefNo],'') as PSSRefNo, coalesce(ReceiveFromID,'') as ReceiveFromID FROM [Airline_Payment_Collection] where PaymentStatus=1 and [ReceiveDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [ReceiveDate]<='" & DateTimePickerDateTo.Value.Date & "'"
        End If

        ' The two-letter code picks the payer type: AD is Agency(Debit), AC is Agency(Credit), EC
        ' is Passenger, OC is Customer and MR is MR. Any other code keeps the all-types query
        ' built above.
        If dataType = "AD" Then
            SqlText = "SELECT [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[EntryOn],[Branch],coalesce([PSSRefNo],'') as PSSRefNo, coalesce(ReceiveFromID,'') as ReceiveFromID FROM [Airline_Payment_Collection] where PaymentStatus=1 and [ReceiveDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [ReceiveDate]<='" & DateTimePickerDateTo.Value.Date & "' and ReceiveFromType='Agency(Debit)' and EntryBy='" & Replace(UserName, "'", "''") & "'"
            If UserType = "Administrator" Then
                SqlText = "SELECT [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[EntryOn],[Branch],coalesce([PSSRefNo],'') as PSSRefNo, coalesce(ReceiveFromID,'') as ReceiveFromID FROM [Airline_Payment_Collection] where PaymentStatus=1 and [ReceiveDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [ReceiveDate]<='" & DateTimePickerDateTo.Value.Date & "' and ReceiveFromType='Agency(Debit)'"
            End If
        ElseIf dataType = "AC" Then
            SqlText = "SELECT [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[EntryOn],[Branch],coalesce([PSSRefNo],'') as PSSRefNo, coalesce(ReceiveFromID,'') as ReceiveFromID FROM [Airline_Payment_Collection] where PaymentStatus=1 and [ReceiveDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [ReceiveDate]<='" & DateTimePickerDateTo.Value.Date & "' and ReceiveFromType='Agency(Credit)' and EntryBy='" & Replace(UserName, "'", "''") & "'"
            If UserType = "Administrator" Then
                SqlText = "SELECT [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[EntryOn],[Branch],coalesce([PSSRefNo],'') as PSSRefNo, coalesce(ReceiveFromID,'') as ReceiveFromID FROM [Airline_Payment_Collection] where PaymentStatus=1 and [ReceiveDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [ReceiveDate]<='" & DateTimePickerDateTo.Value.Date & "' and ReceiveFromType='Agency(Credit)'"
            End If
        ElseIf dataType = "EC" Then
            SqlText = "SELECT [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[EntryOn],[Branch],coalesce([PSSRefNo],'') as PSSRefNo, coalesce(ReceiveFromID,'') as ReceiveFromID FROM [Airline_Payment_Collection] where PaymentStatus=1 and [ReceiveDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [ReceiveDate]<='" & DateTimePickerDateTo.Value.Date & "' and ReceiveFromType='Passenger' and EntryBy='" & Replace(UserName, "'", "''") & "'"
            If UserType = "Administrator" Then
                SqlText = "SELECT [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[EntryOn],[Branch],coalesce([PSSRefNo],'') as PSSRefNo, coalesce(ReceiveFromID,'') as ReceiveFromID FROM [Airline_Payment_Collection] where PaymentStatus=1 and [ReceiveDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [ReceiveDate]<='" & DateTimePickerDateTo.Value.Date & "' and ReceiveFromType='Passenger'"
            End If
        ElseIf dataType = "OC" Then
            SqlText = "SELECT [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[EntryOn],[Branch],coalesce([PSSRefNo],'') as PSSRefNo, coalesce(ReceiveFromID,'') as ReceiveFromID FROM [Airline_Payment_Collection] where PaymentStatus=1 and [ReceiveDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [ReceiveDate]<='" & DateTimePickerDateTo.Value.Date & "' and ReceiveFromType='Customer' and EntryBy='" & Replace(UserName, "'", "''") & "'"
            If UserType = "Administrator" Then
                SqlText = "SELECT [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[EntryOn],[Branch],coalesce([PSSRefNo],'') as PSSRefNo, coalesce(ReceiveFromID,'') as ReceiveFromID FROM [Airline_Payment_Collection] where PaymentStatus=1 and [ReceiveDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [ReceiveDate]<='" & DateTimePickerDateTo.Value.Date & "' and ReceiveFromType='Customer'"
            End If
        ElseIf dataType = "MR" Then
            SqlText = "SELECT [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[EntryOn],[Branch],coalesce([PSSRefNo],'') as PSSRefNo, coalesce(ReceiveFromID,'') as ReceiveFromID FROM [Airline_Payment_Collection] where PaymentStatus=1 and [ReceiveDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [ReceiveDate]<='" & DateTimePickerDateTo.Value.Date & "' and ReceiveFromType='MR' and EntryBy='" & Replace(UserName, "'", "''") & "'"
            If UserType = "Administrator" Then
                SqlText = "SELECT [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[EntryOn],[Branch],coalesce([PSSRefNo],'') as PSSRefNo, coalesce(ReceiveFromID,'') as ReceiveFromID FROM [Airline_Payment_Collection] where PaymentStatus=1 and [ReceiveDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [ReceiveDate]<='" & DateTimePickerDateTo.Value.Date & "' and ReceiveFromType='MR'"
            End If
        End If
        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' The shared table is emptied first, because Fill would otherwise append to the
            ' previous result.
            If (ds.Tables("PaymentCollection") Is Nothing) = False Then
                ds.Tables("PaymentCollection").Clear()
            End If
            da.Fill(ds, "PaymentCollection")
            DataGridView1.Rows.Clear()

            With ds.Tables("PaymentCollection")
                ' One grid row is added per data row, so n always equals i.
                Dim n As Integer = 0
                For i = 0 To .Rows.Count - 1
                    DataGridView1.Rows.Add()
                    DataGridView1.Item("ReceiptNo", n).Value = .Rows(i).Item("ReceiptNo")
                    DataGridView1.Item("ReceiveDate", n).Value = .Rows(i).Item("ReceiveDate")
                    DataGridView1.Item("ReceiveFromType", n).Value = .Rows(i).Item("ReceiveFromType")
                    DataGridView1.Item("ReceiveFrom", n).Value = .Rows(i).Item("ReceiveFrom")
                    DataGridView1.Item("Currency", n).Value = .Rows(i).Item("Currency")
                    DataGridView1.Item("CashPayment", n).Value = .Rows(i).Item("CashPayment")
                    DataGridView1.Item("OtherPayment", n).Value = .Rows(i).Item("OtherPayment")
                    DataGridView1.Item("OtherPaymentMethod", n).Value = .Rows(i).Item("OtherPaymentMethod")
                    DataGridView1.Item("OtherPaymentDetails", n).Value = .Rows(i).Item("OtherPaymentDetails")
                    DataGridView1.Item("Note", n).Value = .Rows(i).Item("Note")
                    DataGridView1.Item("EntryBy", n).Value = .Rows(i).Item("EntryBy")
                    DataGridView1.Item("Branch", n).Value = .Rows(i).Item("Branch")
                    DataGridView1.Item("ReceiveFromID", n).Value = .Rows(i).Item("ReceiveFromID")
                    DataGridView1.Item("PSSRefNo", n).Value = .Rows(i).Item("PSSRefNo")

                    ' PSSRefNo is coalesced to '' in the SELECT, so this comparison never sees
                    ' DBNull. Rows with a booking reference show green and all others show white.
                    If DataGridView1.Item("PSSRefNo", n).Value <> "" Then
                        DataGridView1.Rows(n).DefaultCellStyle.BackColor = Color.LightGreen
                    Else
                        DataGridView1.Rows(n).DefaultCellStyle.BackColor = Color.White
                    End If

                    ' One query per grid row looks up a void request matched on module, form,
                    ' receipt number and receive date. A match with a null status counts as "W",
                    ' and no match gives ''.
                    SqlText = "Select " &
                            "coalesce((select coalesce(RequestStatus,'W') from AlnoLia_VOID_Requests where Module='Airline' and RequestForm='PaymentCollection' and ID=ReceiptNo and [Date]=ReceiveDate),'') as RequestStatus " &
                            "FROM [Airline_Payment_Collection] " &
                            "WHERE [ReceiptNo]= '" & Replace(.Rows(i).Item("ReceiptNo").ToString(), "'", "''") & "'"

                    ' Only a pending "W" request turns the row yellow. This overrides the green
                    ' set above, so this check must stay after the booking-reference colouring.
                    If GetSingleData("AlnoLia_VOID_Requests", "RequestStatus", SqlText) = "W" Then
                        DataGridView1.Rows(n).DefaultCellStyle.BackColor = Color.Yellow
                    End If

                    n = n + 1

                Next
            End With
        Catch ex As Exception
            ' The error is only shown. Rows added before the failure stay in the grid, and if Fill
            ' itself fails the grid keeps the previous result.
            MessageBox.Show(ex.Message)
        End Try

        ' This sits outside the Try, and every exception is caught, so the cursor is always
        ' restored.
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ButtonShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShow.Click

        displaydata(TextBoxReceiptSampleID.Text)
    End Sub

    Private Sub ComboBoxReceiptSample_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxReceiptSample.SelectedIndexChanged
        ' The type code is taken as the last two characters of the selected text, so every entry
        ' in this combo must end with its code, for example "...AD".
        TextBoxReceiptSampleID.Text = Microsoft.VisualBasic.Right(ComboBoxReceiptSample.Text.Trim, 2)
        displaydata(TextBoxReceiptSampleID.Text)
        ComboBoxReceiveFrom.Focus()
    End Sub

    Private Sub ButtonPrintMoneyReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrintMoneyReceipt.Click
        If DataGridView1.Rows.Count > 0 Then
            ' This is guarded only by the row count. The receipt number is read from the current
            ' row.
            PrintMoneyReceipt(DataGridView1.Item("ReceiptNo", DataGridView1.CurrentRow.Index).Value)
        End If
    End Sub

    Private Sub PrintMoneyReceipt(ByVal MoneyReceiptNo As String)
        ' Every parameter except @ReceiptNumber is a fixed value, so the receipt number alone
        ' varies between calls.
        SqlText = "Exec Airline_spReports @ReportName='Collection Payment Receipt', @DateFrom='1/1/2000', @DateTo='1/1/2030', @Administrator=1, @EntryBy='', @BankReconciliationStatus='', @DepositType='', @InvoiceNo='', @ID='', @ReceiptNumber='" & Replace(MoneyReceiptNo, "'", "''") & "', @ReceiveFromType='', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' Constraints are switched off on the shared DataSet here and stay off for later
            ' fills.
            ds.EnforceConstraints = False
            If (ds.Tables("PaymentReport") Is Nothing) = False Then
                ds.Tables("PaymentReport").Clear()
            End If
            da.Fill(ds, "PaymentReport")


            Dim ReceiptNo As String
            PictureBoxMoneyReceiptBarcode.Image = Nothing
            ' The barcode is drawn from the grid's current row, not from MoneyReceiptNo. The two
            ' match only because the button passes that same row's receipt number.
            ReceiptNo = DataGridView1.Item("ReceiptNo", DataGridView1.CurrentRow.Index).Value
            Call DrawBarCode(ReceiptNo, PictureBoxMoneyReceiptBarcode, 1, 18)
            Dim ReceiptNoBarCodeByte() As Byte = ConvertImagetoBytes(PictureBoxMoneyReceiptBarcode.Image)
            ' The same barcode bytes go into every report row. The procedure's result must include
            ' a ReceiptNoBarCode column.
            For ii As Integer = 0 To ds.Tables("PaymentReport").Rows.Count - 1
                ds.Tables("PaymentReport").Rows(ii).Item("ReceiptNoBarCode") = ReceiptNoBarCodeByte
            Next


        Catch ex As OleDb.OleDbException
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Try
            Dim cryRpt As New ReportDocument
            cryRpt.Load(ResourcePath & "\Reports\CrystalReport_Airline_PaymentReceipt.rpt")
            cryRpt.SetDataSource(ds.Tables("PaymentReport"))

            ' The report's date parameters come from the screen's pickers, not from the receipt's
            ' own date.
            cryRpt.SetParameterValue("DateFrom", DateTimePickerDateFrom.Value.Date)
            cryRpt.SetParameterValue("DateTo", DateTimePickerDateTo.Value.Date)
            cryRpt.SetParameterValue("UserName", UserFullName & " (" & UserName & ")")

            ' When checked, the report opens in a maximized viewer under the same MDI parent.
            ' Otherwise it goes straight to the printer.
            If CheckBoxDisplayReport.Checked = True Then
                Dim frm As New Report
                frm.CrystalReportViewer1.ReportSource = cryRpt
                frm.WindowState = FormWindowState.Maximized
                frm.MdiParent = Me.MdiParent
                frm.Show()
            Else
                Call ReportByPrinter(cryRpt)
            End If

            ds.Tables("PaymentReport").Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub MembershipPayment_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' The only assignment shown; it marks that the form has been displayed.
        frmshown = 1
        ' The location is pre-filled from the branch whose Location equals the job area on the
        ' user's most recent EmployeeData record, ordered by JoiningDateTime.
        ComboBoxLocation.Text = GetSingleData("Airline_Branch", "Location", "select Branch,Location from Airline_Branch Where Location=(Select top 1 JobArea from EmployeeData Where EmployeeID='" & Replace(UserName, "'", "''") & "' order by JoiningDateTime Desc)")

    End Sub


    ''' <summary>
    ''' Prints the report on the POS printer, as many copies as the copies box says, as the
    ''' IC and Mail Parcel collection forms do.
    ''' </summary>
    Private Sub ReportByPrinter(ByVal Report As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        Report.PrintOptions.ApplyPageMargins(Report.PrintOptions.PageMargins)
        If PosPrinterName <> "" Then Report.PrintOptions.PrinterName = PosPrinterName
        Report.PrintToPrinter(CInt(Val(ComboBoxCopies.Text)), False, 0, 0)
    End Sub
End Class
