Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Data.OleDb

Partial Public Class scm_CommercialInvoice
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rewrites an existing invoice. It checks that the number exists and has InvoiceStatus 1, then
    ''' asks for confirmation. In one transaction it deletes all item rows, updates the header and
    ''' reinserts one item row for each grid line with a positive quantity. It prints only after a
    ''' commit.
    ''' </summary>
    Private Sub ButtonUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUpdate.Click
        Dim sqlQuery As String
        Dim rowAffected As Integer
        ' The command starts with the shared SqlText. Its text is replaced by the
        ' delete-and-update batch before it runs.
        Dim sqlComm As New OleDbCommand(SqlText, Conn)
        ' idAt receives the EntryOn value and serves only as an existence check.
        Dim idAt As String = ""
        Dim str2 As String = ""
        Dim indexAt As Integer = 0
        ' Runs before validation and before any field text is joined into the SQL below, so both
        ' see the adjusted text.
        SingleQuoteReplace(Me)
        If NotValidData() Then
            Exit Sub
        End If
        ' An empty result from this lookup is taken to mean that no invoice has this number.
        idAt = GetSingleData("scm_CommercialInvoice", "EntryOn", "select [EntryOn] from [scm_CommercialInvoice]  Where [InvoiceNo]='" & TextBoxInvoiceNumber.Text & "'")
        If idAt = "" Then
            MessageBox.Show("Invoice Number is not exists, please provide proper number.")
            TextBoxInvoiceNumber.Focus()
        Else
            ' A second lookup keeps only rows with InvoiceStatus=1. An invoice with any other
            ' status is refused before the user is asked anything.
            If GetSingleData("scm_CommercialInvoice", "InvoiceNo", "select top 1 InvoiceNo from scm_CommercialInvoice Where [InvoiceNo]='" & TextBoxInvoiceNumber.Text & "' and InvoiceStatus=1") = "" Then
                MessageBox.Show("This Requisition is Void. You can not edit this.", mazedatech)
                Exit Sub
            End If
            ' Answering No leaves the database untouched.
            If MessageBox.Show("Invoice Number already exists, do you want to edit?", mazedatech, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            ' Items are deleted and reinserted rather than updated one by one. Grid lines removed
            ' since loading therefore disappear from the table. The delete and the header update
            ' form one batch run by a single ExecuteNonQuery.
            sqlQuery = "Delete from scm_CommercialInvoiceItems Where [InvoiceNo]='" & TextBoxInvoiceNumber.Text & "';"
            ' The header values are joined into the text, not bound. Only TotalQuantity passes
            ' through Val, so "12 pcs" is stored as 12 while the other totals go as typed. EntryOn
            ' and EntryBy are overwritten with the current time and user, alongside UpdateOn and
            ' UpdateBy.
            sqlQuery = sqlQuery & "UPDATE scm_CommercialInvoice SET InvoiceDate='" & DateTimePickerInvoiceDate.Value.Date & "',[SCNo]='" & TextBoxSCNo.Text & "',[SCDate]='" & DateTimePickerSCDate.Value.Date & "',[ExpNo]='" & TextBoxExpNo.Text & "',[ExpDate]='" & DateTimePickerEXPDate.Value.Date & "',[LCNo]='" & TextBoxLCNo.Text & "',[LCDate]='" & DateTimePickerLCDate.Value.Date & "',[BuyerName]='" & ComboBoxCustomer.Text & "',[BuyerAddress]='" & TextBoxBuyerAddress.Text & "',[ExporterBankName]='" & ComboBoxExporterBankName.Text & "',[ExporterBankDetails]='" & TextBoxExporterBankDetails.Text & "',[InvoiceOf]='" & TextBoxInvoiceOf.Text & "',[PortOfLoading]='" & ComboBoxPortOfLoading.Text & "',[PortOfDelivery]='" & ComboBoxPortOfDelivery.Text & "',[ShippedBy]='" & ComboBoxShippedBy.Text & "',[GoodsSize]='" & TextBoxGoodsSize.Text & "',[GoodsDescription]='" & TextBoxGoodsDescription.Text & "',[InvoiceTotal]='" & TextBoxInvoiceTotal.Text & "',[InvoiceCurrency]='" & ComboBoxInvoiceCurrency.Text & "',[TradeTerms]='" & TextBoxTradeTerms.Text & "',[PaymentTerms]='" & TextBoxPaymentTerms.Text & "',[HSCode]='" & TextBoxHSCode.Text & "',[TotalQuantity]='" & Val(TextBoxTotalQuantity.Text) & "',[QuantityUnit]='" & ComboBoxQuantityUnit.Text & "',[TotalGrossWeight]='" & TextBoxTotalGrossWeight.Text & "',[GrossWeightUnit]='" & ComboBoxGrossWeightUnit.Text & "',[TotalNetWeight]='" & TextBoxTotalNetWeight.Text & "',[NetWeightUnit]='" & ComboBoxNetWeightUnit.Text & "',[TotalCarton]='" & TextBoxTotalCarton.Text & "',[CartonUnit]='" & ComboBoxCartonUnit.Text & "',[InvoiceNote]='" & TextBoxInvoiceNote.Text & "',[Consignee]='" & ComboBoxConsignee.Text & "',[ConsigneeAddress]='" & TextBoxConsigneeAddress.Text & "',[NotifyParty]='" & ComboBoxNotifyParty.Text & "',[NotifyPartyAddress]='" & TextBoxNotifyPartyAddress.Text & "',[EntryOn]=getdate(),[EntryBy]='" & UserName & "',ShipmentDate='" & DateTimePickerShipmentDate.Value.Date & "',ShipperContactPerson='" & TextBoxShipperContactPerson.Text & "',BuyerContactPerson='" & TextBoxBuyerContactPerson.Text & "',ShipmentTerms='" & TextBoxShipmentTerms.Text & "',PartialShipment='" & TextBoxPartialShipment.Text & "',Tolarence='" & TextBoxTolarence.Text & "',ExporterBankSwiftCode='" & TextBoxExporterBankSwiftCode.Text & "',UpdateFor='" & TextBoxUpdateFor.Text & "',UpdateOn=getdate(), UpdateBy='" & UserName & "' WHERE [InvoiceNo]='" & TextBoxInvoiceNumber.Text & "';"
            ' InvoiceNo is written literally into VALUES, so 20 columns take 19 placeholders. The
            ' parameters below start at PlanNo and must follow this column order, with SLNo in
            ' 17th place.
            str2 = "INSERT INTO [scm_CommercialInvoiceItems]([InvoiceNo],[PlanNo],[StyleNo],[BuyerProposedDeliveryDate],[ItemName],[ContractNo],[Quantity],[UnitPrice],[TotalPrice],[CartonNo],[CTN],[CBM],[GrossWeight],[NetWeight],[Length],[Width],[Height],[SLNo],[StyleSize],[PONo]) VALUES('" & TextBoxInvoiceNumber.Text & "',?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?);"

            sqlComm.CommandType = CommandType.Text
            sqlComm.CommandText = sqlQuery
            ' Every exit after this point closes the connection again.
            Conn.Open()
            ' The delete, the header update and every item insert share this transaction, so an
            ' error partway leaves the stored invoice as it was.
            Dim tran As OleDbTransaction = Conn.BeginTransaction()
            sqlComm.Transaction = tran
            Try
                rowAffected = sqlComm.ExecuteNonQuery()
                ' Stops one short of Rows.Count to skip the trailing new-entry row. Lines whose
                ' quantity is blank, zero or non-numeric are dropped. If no line qualifies, the
                ' header is still updated and the invoice ends with no item rows.
                For i As Integer = 0 To DataGridView1.Rows.Count - 2
                    If Val(DataGridView1.Item("Quantity", i).Value) > 0 Then
                        ' Using disposes each command after its single insert. Each one joins the
                        ' same transaction.
                        Using itemComm As New OleDbCommand(str2, Conn)
                            itemComm.CommandType = CommandType.Text
                            itemComm.Transaction = tran
                            ' CellText turns an empty or DBNull cell into "" so that the parameter
                            ' always holds a string.
                            itemComm.Parameters.AddWithValue("?", CellText(DataGridView1.Item("PlanNo", i).Value))
                            itemComm.Parameters.AddWithValue("?", CellText(DataGridView1.Item("StyleNo", i).Value))
                            itemComm.Parameters.AddWithValue("?", CellText(DataGridView1.Item("BuyerProposedDeliveryDate", i).Value))
                            itemComm.Parameters.AddWithValue("?", CellText(DataGridView1.Item("ItemName", i).Value))
                            itemComm.Parameters.AddWithValue("?", CellText(DataGridView1.Item("ContractNo", i).Value))
                            ' Numeric cells go through Val and then CStr, so they are bound as
                            ' text: a blank cell gives "0" and "3.5kg" gives "3.5".
                            itemComm.Parameters.AddWithValue("?", CStr(Val(DataGridView1.Item("Quantity", i).Value)))
                            itemComm.Parameters.AddWithValue("?", CStr(Val(DataGridView1.Item("UnitPrice", i).Value)))
                            itemComm.Parameters.AddWithValue("?", CStr(Val(DataGridView1.Item("TotalPrice", i).Value)))
                            itemComm.Parameters.AddWithValue("?", CellText(DataGridView1.Item("CartonNo", i).Value))
                            itemComm.Parameters.AddWithValue("?", CStr(Val(DataGridView1.Item("CTN", i).Value)))
                            itemComm.Parameters.AddWithValue("?", CStr(Val(DataGridView1.Item("CBM", i).Value)))
                            itemComm.Parameters.AddWithValue("?", CStr(Val(DataGridView1.Item("GrossWeight", i).Value)))
                            itemComm.Parameters.AddWithValue("?", CStr(Val(DataGridView1.Item("NetWeight", i).Value)))
                            itemComm.Parameters.AddWithValue("?", CStr(Val(DataGridView1.Item("Length", i).Value)))
                            itemComm.Parameters.AddWithValue("?", CStr(Val(DataGridView1.Item("dgvWidth", i).Value)))
                            itemComm.Parameters.AddWithValue("?", CStr(Val(DataGridView1.Item("dgvHeight", i).Value)))
                            ' SLNo is sent as the grid shows it. The grid is renumbered from 1
                            ' whenever rows are removed.
                            itemComm.Parameters.AddWithValue("?", CellText(DataGridView1.Item("SLNo", i).Value))
                            itemComm.Parameters.AddWithValue("?", CellText(DataGridView1.Item("StyleSize", i).Value))
                            itemComm.Parameters.AddWithValue("?", CellText(DataGridView1.Item("PONo", i).Value))
                            rowAffected = rowAffected + itemComm.ExecuteNonQuery()
                        End Using
                    End If
                Next
                ' Commit happens only after every item insert has succeeded.
                tran.Commit()
            Catch ex As Exception
                ' A failing rollback is ignored so that the message shown is still the original
                ' error.
                Try
                    tran.Rollback()
                Catch
                End Try
                MessageBox.Show(ex.Message)
                ' Closed here because Exit Sub skips the close after the Try.
                Conn.Close()
                Exit Sub
            End Try
            Conn.Close()
            ' Prints with the number and the format chosen in ComboBoxFormat, as the save path
            ' does.
            PrintInvoice(TextBoxInvoiceNumber.Text, ComboBoxFormat.Text)
        End If
    End Sub

    ''' <summary>
    ''' Returns "" for Nothing or DBNull. Any other value goes through CStr, so a cell holding 5
    ''' gives "5".
    ''' </summary>
    Private Function CellText(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then
            Return ""
        End If
        Return CStr(value)
    End Function

    ''' <summary>
    ''' Rewrites SLNo by position after any removal. If the second of four rows is removed, the
    ''' remaining rows read 1, 2, 3 with no gap.
    ''' </summary>
    Private Sub DataGridView1_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Item("SLNo", i).Value = i + 1
        Next
    End Sub

    ''' <summary>
    ''' Keeps the line total and the five header totals in step with the grid. It writes TotalPrice
    ''' itself, which raises this event again, but TotalPrice is not a watched column, so the
    ''' recalculation does not repeat.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        Try
            Dim qty As Double = 0
            Dim amt As Double = 0
            Dim w As Double = 0
            Dim t As Double = 0
            Dim ct As Double = 0
            ' RowIndex -1 is the column header row. Changes made while frmshown is not 1 pass
            ' without any recalculation.
            If e.RowIndex <> -1 And frmshown = 1 Then
                If e.ColumnIndex = DataGridView1.Columns("Quantity").Index Or e.ColumnIndex = DataGridView1.Columns("UnitPrice").Index Or e.ColumnIndex = DataGridView1.Columns("GrossWeight").Index Or e.ColumnIndex = DataGridView1.Columns("NetWeight").Index Or e.ColumnIndex = DataGridView1.Columns("CTN").Index Then
                    ' Quantity 10 and unit price 2.5 give 25. A blank or non-numeric cell counts
                    ' as 0, giving 0.
                    DataGridView1.Item("TotalPrice", e.RowIndex).Value = Val(DataGridView1.Item("Quantity", e.RowIndex).Value) * Val(DataGridView1.Item("UnitPrice", e.RowIndex).Value)
                    ' Totals are summed afresh over every row, not adjusted by the change, so an
                    ' edit to any one row still yields correct sums.
                    For i As Integer = 0 To DataGridView1.Rows.Count - 1
                        qty = qty + Val(DataGridView1.Item("Quantity", i).Value)
                        amt = amt + Val(DataGridView1.Item("TotalPrice", i).Value)
                        w = w + Val(DataGridView1.Item("GrossWeight", i).Value)
                        t = t + Val(DataGridView1.Item("NetWeight", i).Value)
                        ct = ct + Val(DataGridView1.Item("CTN", i).Value)
                    Next
                    ' The Double sums convert to text implicitly, so 25 shows as "25".
                    TextBoxTotalQuantity.Text = qty
                    TextBoxInvoiceTotal.Text = amt
                    TextBoxTotalGrossWeight.Text = w
                    TextBoxTotalNetWeight.Text = t
                    TextBoxTotalCarton.Text = ct
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, mazedatech)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a date-ranged schedule search and hands it to FormGeneralSearch. The chosen value
    ''' comes back through gSearchValue, which the GotFocus handler reads.
    ''' </summary>
    Private Sub ButtonProductionScheduleNo_Click(sender As Object, e As EventArgs) Handles ButtonProductionScheduleNo.Click
        Dim FormGeneralSearchDailog As New FormGeneralSearch
        gSearchValue = ""
        ' STUFF with FOR XML PATH joins each schedule's distinct PlanNo values into one column.
        ' The list ", A, B" loses its first character and becomes " A, B". The upper bound adds
        ' 23:59:59.999 to the To date so that entries during that day are included.
        SqlText = "select Distinct ScheduleNo, (SELECT STUFF((SELECT Distinct ', ' + PlanNo FROM scm_PlanningSchedule ps Where ps.ScheduleNo=s.ScheduleNo FOR XML PATH('')),1,1,'')) as SchedulePlans,  ProductionStartDate, ProductionEndDate, Remarks, EntryBy, ScheduleStatus from [scm_PlanningSchedule] s Where EntryOn>='" & DateTimePickerDateFrom.Value.Date & "' and EntryOn<='" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.999") & "'"
        FormGeneralSearchDailog.PassQuery(SqlText)
    End Sub
    Private Sub ButtonProductionScheduleNo_GotFocus(sender As Object, e As EventArgs) Handles ButtonProductionScheduleNo.GotFocus
        ' With no search pick, the schedule number is left as it is.
        If gSearchValue = "" Then Exit Sub
        ' The appended "#" guarantees that Split returns at least one element, so "S7#X" yields
        ' "S7".
        gSearchValue = gSearchValue & "#"
        TextBoxProductionScheduleNo.Text = gSearchValue.Split("#")(0)
        ' Cleared so that a later focus does not apply the same pick again.
        gSearchValue = ""
        If TextBoxProductionScheduleNo.Text <> "" Then
            TextBoxProductionScheduleNo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Replaces the grid with the lines of a production schedule. Quantities, cartons, weights and
    ''' packing sizes come from the result. ContractNo, UnitPrice, TotalPrice and CartonNo start
    ''' blank.
    ''' </summary>
    Private Sub ShowScheduleItems(ScheduleNo As String)
        Try
            ' Single quotes are doubled so the schedule number stays inside its literal. It
            ' travels in the @InvoiceNo argument.
            SqlText = "Exec scm_spReports @ReportName='scmProductionSchedule', @DateFrom='1/1/2000', @DateTo='1/1/2030', @Administrator=1, @EntryBy='', @InvoiceNo='" & Replace(ScheduleNo, "'", "''") & "', @ID='101', @ReceiptNumber='', @ReceiveFromType='IC', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            ' Shares the table name with the existing-record load. Clearing it first stops Fill
            ' from appending to earlier rows.
            If Not ds.Tables("ExitsingRecords") Is Nothing Then ds.Tables("ExitsingRecords").Clear()
            da.Fill(ds, "ExitsingRecords")
            ' The grid is emptied even when the result has no rows, so an unknown schedule number
            ' leaves the grid blank.
            DataGridView1.Rows.Clear()
            If ds.Tables("ExitsingRecords").Rows.Count > 0 Then
                With ds.Tables("ExitsingRecords")
                    ' Because the grid was just cleared, grid row i lines up with result row j.
                    Dim i As Integer = 0
                    For j = 0 To ds.Tables("ExitsingRecords").Rows.Count - 1
                        DataGridView1.Rows.Add()
                        DataGridView1.Item("SLNo", i).Value = i + 1
                        DataGridView1.Item("PlanNo", i).Value = .Rows(j)("PlanNo")
                        DataGridView1.Item("StyleNo", i).Value = .Rows(j)("StyleNo")
                        DataGridView1.Item("BuyerProposedDeliveryDate", i).Value = .Rows(j)("BuyerProposedDeliveryDate")
                        DataGridView1.Item("ItemName", i).Value = .Rows(j)("ItemName")
                        DataGridView1.Item("ContractNo", i).Value = ""
                        ' Result columns are named differently from the grid: QTY feeds Quantity,
                        ' and PackingLength, PackingWidth and PackingHeight feed Length, dgvWidth
                        ' and dgvHeight.
                        DataGridView1.Item("Quantity", i).Value = .Rows(j)("QTY")
                        DataGridView1.Item("UnitPrice", i).Value = ""
                        DataGridView1.Item("TotalPrice", i).Value = ""
                        DataGridView1.Item("CartonNo", i).Value = ""
                        DataGridView1.Item("CTN", i).Value = .Rows(j)("CTN")
                        DataGridView1.Item("CBM", i).Value = .Rows(j)("CBM")
                        DataGridView1.Item("GrossWeight", i).Value = .Rows(j)("GrossWeight")
                        DataGridView1.Item("NetWeight", i).Value = .Rows(j)("NetWeight")
                        DataGridView1.Item("Length", i).Value = .Rows(j)("PackingLength")
                        DataGridView1.Item("dgvWidth", i).Value = .Rows(j)("PackingWidth")
                        DataGridView1.Item("dgvHeight", i).Value = .Rows(j)("PackingHeight")
                        DataGridView1.Item("StyleSize", i).Value = .Rows(j)("StyleSize")
                        DataGridView1.Item("PONo", i).Value = .Rows(j)("PONo")
                        i = i + 1
                    Next
                End With
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, mazedatech)
        End Try
    End Sub

    ''' <summary>
    ''' The grid reloads on every text change. This includes each typed character and the value set
    ''' from the search.
    ''' </summary>
    Private Sub TextBoxProductionScheduleNo_TextChanged(sender As Object, e As EventArgs) Handles TextBoxProductionScheduleNo.TextChanged
        ShowScheduleItems(TextBoxProductionScheduleNo.Text)
    End Sub

    ''' <summary>
    ''' The packing list uses the same invoice number and format selection as the invoice print.
    ''' </summary>
    Private Sub ButtonPackingList_Click(sender As Object, e As EventArgs) Handles ButtonPackingList.Click
        PrintPackingList(TextBoxInvoiceNumber.Text, ComboBoxFormat.Text)
    End Sub

    ''' <summary>
    ''' Fills the invoice format and buyer address from the Customer row with the chosen name. This
    ''' is skipped while frmshown is 0.
    ''' </summary>
    Private Sub ComboBoxCustomer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCustomer.SelectedIndexChanged
        If frmshown = 0 Then Exit Sub
        ' Doubling single quotes keeps a name such as O'Neil inside the SQL literal.
        Dim customerName As String = Replace(ComboBoxCustomer.Text, "'", "''")
        ' coalesce turns a null InvoiceFormat into "", so the format box is cleared rather than
        ' given a null.
        ComboBoxFormat.Text = GetSingleData("Customer", "InvoiceFormat", "Select top 1 coalesce(InvoiceFormat,'') as InvoiceFormat from Customer where CUSTOMER_NAME='" & customerName & "'")
        TextBoxBuyerAddress.Text = GetSingleData("Customer", "ContactPersonAddress", "Select top 1 ContactPersonAddress from Customer where CUSTOMER_NAME='" & customerName & "'")
    End Sub

    Private Sub ButtonExportInExcel_Click(sender As Object, e As EventArgs) Handles ButtonExportInExcel.Click
        If TextBoxInvoiceNumber.Text = "" Then
            Exit Sub
        End If
        ' "/" cannot appear in a file name, so an invoice number "CI/12" gives the file
        ' CommercialInvoice_CI_12.xlsx.
        Dim DestinationFile As String = "C:\Users\Public\Documents\CommercialInvoice_" & TextBoxInvoiceNumber.Text.Replace("/", "_") & ".xlsx"
        Try
            ' Opening an existing file with FileShare.None throws if another process holds it
            ' open. The catch then reports this before any regeneration is attempted.
            If System.IO.File.Exists(DestinationFile) Then
                Dim fs2 As System.IO.FileStream = System.IO.File.Open(DestinationFile, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.None)
                fs2.Close()
                fs2.Dispose()
                fs2 = Nothing
            End If
            GenerateExcelFile_ScmCommercialInvoice(TextBoxInvoiceNumber.Text, DestinationFile)
            ' Excel is started only when the generation step has actually produced the file.
            If System.IO.File.Exists(DestinationFile) Then
                Process.Start("EXCEL.EXE", DestinationFile)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, mazedatech)
        End Try
    End Sub
End Class
