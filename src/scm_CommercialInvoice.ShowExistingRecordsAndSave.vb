' Loads an existing commercial invoice into the form and saves a new one with its item lines.
' ShowExistingRecords runs a report procedure through the shared command, adapter, dataset and
' connection. It fills the header controls from the first result row and adds one grid line per
' row. ButtonSave_Click validates the form, takes a new number from getGRN, and builds one header
' insert plus one insert per grid line with a positive quantity. It runs them in a single
' transaction and then prints. The search button's focus handler copies a picked value from
' gSearchValue into the invoice number box.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Data.OleDb
Imports System.Collections.Generic
Partial Public Class scm_CommercialInvoice
    Inherits System.Windows.Forms.Form

    Private Sub ShowExistingRecords(ByVal InvoiceNumber As String)
        Try
            ' Only the invoice number is bound through the single "?"; every other procedure
            ' argument is a fixed literal in the text.
            SqlText = "Exec scm_spReports @ReportName='scmCommercialInvoice', @DateFrom='1/1/2000', @DateTo='1/1/2030', @Administrator=1, @EntryBy='', @InvoiceNo=?, @ID='101', @ReceiptNumber='', @ReceiveFromType='IC', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
            cmd = New OleDbCommand(SqlText, Conn)
            ' OleDb binds parameters by position, not by name, so "@InvoiceNo" is only a label. A
            ' Nothing number is sent as an empty string.
            cmd.Parameters.AddWithValue("@InvoiceNo", If(InvoiceNumber, ""))
            da.SelectCommand = cmd
            ' Turning constraints off keeps any constraints on the dataset from rejecting rows as
            ' Fill loads them.
            ds.EnforceConstraints = False
            ' Fill appends to an existing table, so clearing first stops rows of a previously
            ' shown invoice from mixing in. The table is Nothing on the first call, hence the
            ' check.
            If ds.Tables("ExitsingRecords") IsNot Nothing Then
                ds.Tables("ExitsingRecords").Clear()
            End If
            ' The adapter opens and closes Conn itself when it is closed, so no Open call is
            ' needed here.
            da.Fill(ds, "ExitsingRecords")
            ' With no rows the form is left exactly as it was and no message is shown.
            If ds.Tables("ExitsingRecords").Rows.Count > 0 Then
                With (ds.Tables("ExitsingRecords"))
                    ' Header values are read only from row 0. A DBNull in any column fails the
                    ' conversion and jumps to the Catch, leaving the controls set so far filled
                    ' and adding no grid lines.
                    DateTimePickerInvoiceDate.Value = .Rows(0)("InvoiceDate")
                    TextBoxInvoiceNote.Text = .Rows(0)("InvoiceNote")
                    TextBoxSCNo.Text = .Rows(0)("SCNo")
                    DateTimePickerSCDate.Value = .Rows(0)("SCDate")
                    TextBoxExpNo.Text = .Rows(0)("ExpNo")
                    DateTimePickerEXPDate.Value = .Rows(0)("ExpDate")
                    TextBoxLCNo.Text = .Rows(0)("LCNo")
                    DateTimePickerLCDate.Value = .Rows(0)("LCDate")
                    ComboBoxCustomer.Text = .Rows(0)("BuyerName")
                    TextBoxBuyerAddress.Text = .Rows(0)("BuyerAddress")
                    ComboBoxExporterBankName.Text = .Rows(0)("ExporterBankName")
                    TextBoxExporterBankDetails.Text = .Rows(0)("ExporterBankDetails")
                    TextBoxInvoiceOf.Text = .Rows(0)("InvoiceOf")
                    ComboBoxPortOfLoading.Text = .Rows(0)("PortOfLoading")
                    ComboBoxPortOfDelivery.Text = .Rows(0)("PortOfDelivery")
                    ComboBoxShippedBy.Text = .Rows(0)("ShippedBy")
                    TextBoxGoodsSize.Text = .Rows(0)("GoodsSize")
                    TextBoxGoodsDescription.Text = .Rows(0)("GoodsDescription")
                    TextBoxInvoiceTotal.Text = .Rows(0)("InvoiceTotal")
                    ComboBoxInvoiceCurrency.Text = .Rows(0)("InvoiceCurrency")
                    TextBoxTradeTerms.Text = .Rows(0)("TradeTerms")
                    TextBoxPaymentTerms.Text = .Rows(0)("PaymentTerms")
                    TextBoxHSCode.Text = .Rows(0)("HSCode")
                    TextBoxTotalQuantity.Text = .Rows(0)("TotalQuantity")
                    ComboBoxQuantityUnit.Text = .Rows(0)("QuantityUnit")
                    TextBoxTotalGrossWeight.Text = .Rows(0)("TotalGrossWeight")
                    ComboBoxGrossWeightUnit.Text = .Rows(0)("GrossWeightUnit")
                    TextBoxTotalNetWeight.Text = .Rows(0)("TotalNetWeight")
                    TextBoxTotalGrossWeight.Text = .Rows(0)("TotalGrossWeight")
                    ComboBoxNetWeightUnit.Text = .Rows(0)("NetWeightUnit")
                    TextBoxTotalCarton.Text = .Rows(0)("TotalCarton")
                    ComboBoxCartonUnit.Text = .Rows(0)("CartonUnit")
                    TextBoxInvoiceNote.Text = .Rows(0)("InvoiceNote")
                    ComboBoxConsignee.Text = .Rows(0)("Consignee")
                    TextBoxConsigneeAddress.Text = .Rows(0)("ConsigneeAddress")
                    ComboBoxNotifyParty.Text = .Rows(0)("NotifyParty")
                    TextBoxNotifyPartyAddress.Text = .Rows(0)("NotifyPartyAddress")
                    DateTimePickerShipmentDate.Value = .Rows(0)("ShipmentDate")
                    TextBoxShipperContactPerson.Text = .Rows(0)("ShipperContactPerson")
                    TextBoxBuyerContactPerson.Text = .Rows(0)("BuyerContactPerson")
                    TextBoxShipmentTerms.Text = .Rows(0)("ShipmentTerms")
                    TextBoxPartialShipment.Text = .Rows(0)("PartialShipment")
                    TextBoxTolarence.Text = .Rows(0)("Tolarence")
                    TextBoxExporterBankSwiftCode.Text = .Rows(0)("ExporterBankSwiftCode")
                    ' IntRowCount moves in step with i, and cells are addressed by index from 0,
                    ' so this expects the grid to hold no data rows on entry. SLNo is 1-based:
                    ' three result rows give 1, 2 and 3.
                    Dim IntRowCount As Integer = 0
                    For i As Integer = 0 To ds.Tables("ExitsingRecords").Rows.Count - 1
                        DataGridView1.Rows.Add()
                        DataGridView1.Item("SLNo", IntRowCount).Value = IntRowCount + 1
                        DataGridView1.Item("PlanNo", IntRowCount).Value = .Rows(i)("PlanNo")
                        DataGridView1.Item("StyleNo", IntRowCount).Value = .Rows(i)("StyleNo")
                        DataGridView1.Item("BuyerProposedDeliveryDate", IntRowCount).Value = .Rows(i)("BuyerProposedDeliveryDate")
                        DataGridView1.Item("ItemName", IntRowCount).Value = .Rows(i)("ItemName")
                        DataGridView1.Item("ContractNo", IntRowCount).Value = .Rows(i)("ContractNo")
                        DataGridView1.Item("Quantity", IntRowCount).Value = .Rows(i)("Quantity")
                        DataGridView1.Item("UnitPrice", IntRowCount).Value = .Rows(i)("UnitPrice")
                        DataGridView1.Item("TotalPrice", IntRowCount).Value = .Rows(i)("TotalPrice")
                        DataGridView1.Item("CartonNo", IntRowCount).Value = .Rows(i)("CartonNo")
                        DataGridView1.Item("CTN", IntRowCount).Value = .Rows(i)("CTN")
                        DataGridView1.Item("CBM", IntRowCount).Value = .Rows(i)("CBM")
                        DataGridView1.Item("GrossWeight", IntRowCount).Value = .Rows(i)("GrossWeight")
                        DataGridView1.Item("NetWeight", IntRowCount).Value = .Rows(i)("NetWeight")
                        DataGridView1.Item("Length", IntRowCount).Value = .Rows(i)("Length")
                        ' The grid's Width and Height columns are named dgvWidth and dgvHeight,
                        ' unlike the result columns.
                        DataGridView1.Item("dgvWidth", IntRowCount).Value = .Rows(i)("Width")
                        DataGridView1.Item("dgvHeight", IntRowCount).Value = .Rows(i)("Height")
                        DataGridView1.Item("StyleSize", IntRowCount).Value = .Rows(i)("StyleSize")
                        DataGridView1.Item("PONo", IntRowCount).Value = .Rows(i)("PONo")
                        IntRowCount += 1
                    Next
                End With
            End If
        Catch ex As Exception
            ' Any failure while querying or filling controls ends up here, shown with belnelor as
            ' the caption.
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        Dim SqlTextOrder As String
        Dim RowAffected As Integer
        ' This local cmd hides the shared one used by ShowExistingRecords. Its text is replaced
        ' with SqlTextOrder before it runs.
        Dim cmd As New OleDbCommand(SqlText, Conn)
        Dim SQLText1 As String = ""
        Dim SQLText2 As String = ""
        Dim InvoiceNumber As String = ""
        ' Both checks run before the confirmation prompt; if NotValidData returns True, nothing is
        ' numbered or written.
        SingleQuoteReplace(Me)
        If NotValidData() Then Exit Sub
        If MessageBox.Show("Do you want to create new Invoice?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
            Exit Sub
        End If
        ' The number is taken before any line is checked. If the save stops later, the number is
        ' not shown on the form.
        InvoiceNumber = getGRN()
        ' Placeholders are filled strictly in order. EntryOn (getdate()) and InvoiceStatus (1) are
        ' literals, leaving 44 values, so the parameter list below must keep this column order.
        ' EntryBy's value comes between NotifyPartyAddress and ShipmentDate.
        SqlTextOrder = "INSERT INTO scm_CommercialInvoice ([InvoiceNo],[InvoiceDate],[SCNo],[SCDate],[ExpNo],[ExpDate],[LCNo],[LCDate],[BuyerName],[BuyerAddress],[ExporterBankName],[ExporterBankDetails],[InvoiceOf],[PortOfLoading],[PortOfDelivery],[ShippedBy],[GoodsSize],[GoodsDescription],[InvoiceTotal],[InvoiceCurrency],[TradeTerms],[PaymentTerms],[HSCode],[TotalQuantity],[QuantityUnit],[TotalGrossWeight],[GrossWeightUnit],[TotalNetWeight],[NetWeightUnit],[TotalCarton],[CartonUnit],[InvoiceNote],[Consignee],[ConsigneeAddress],[NotifyParty],[NotifyPartyAddress],[EntryOn],[EntryBy],[InvoiceStatus],[ShipmentDate],[ShipperContactPerson],[BuyerContactPerson],[ShipmentTerms],[PartialShipment],[Tolarence],[ExporterBankSwiftCode]) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,getdate(),?,1,?,?,?,?,?,?,?);"
        SQLText1 = "INSERT INTO [scm_CommercialInvoiceItems]([InvoiceNo],[PlanNo],[StyleNo],[BuyerProposedDeliveryDate],[ItemName],[ContractNo],[Quantity],[UnitPrice],[TotalPrice],[CartonNo],[CTN],[CBM],[GrossWeight],[NetWeight],[Length],[Width],[Height],[SLNo],[StyleSize],[PONo]) VALUES(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?);"
        Dim itemCommands As New List(Of OleDbCommand)
        ' The loop stops one short of the last grid row, leaving out the final row, which is the
        ' new-row slot when the grid allows adding rows.
        For i As Integer = 0 To DataGridView1.Rows.Count - 2
            ' Val reads only a leading number: "12 pcs" gives 12, while blank or text gives 0, so
            ' such lines are skipped.
            If Val(DataGridView1.Item("Quantity", i).Value) > 0 Then
                Dim itemCmd As New OleDbCommand(SQLText1, Conn)
                itemCmd.CommandType = CommandType.Text
                ' Every item insert carries the same number as the header, which ties the lines to
                ' their invoice.
                itemCmd.Parameters.AddWithValue("?", If(InvoiceNumber, ""))
                itemCmd.Parameters.AddWithValue("?", Convert.ToString(DataGridView1.Item("PlanNo", i).Value))
                itemCmd.Parameters.AddWithValue("?", Convert.ToString(DataGridView1.Item("StyleNo", i).Value))
                itemCmd.Parameters.AddWithValue("?", Convert.ToString(DataGridView1.Item("BuyerProposedDeliveryDate", i).Value))
                itemCmd.Parameters.AddWithValue("?", Convert.ToString(DataGridView1.Item("ItemName", i).Value))
                itemCmd.Parameters.AddWithValue("?", Convert.ToString(DataGridView1.Item("ContractNo", i).Value))
                itemCmd.Parameters.AddWithValue("?", Val(DataGridView1.Item("Quantity", i).Value))
                itemCmd.Parameters.AddWithValue("?", Val(DataGridView1.Item("UnitPrice", i).Value))
                itemCmd.Parameters.AddWithValue("?", Val(DataGridView1.Item("TotalPrice", i).Value))
                itemCmd.Parameters.AddWithValue("?", Convert.ToString(DataGridView1.Item("CartonNo", i).Value))
                itemCmd.Parameters.AddWithValue("?", Val(DataGridView1.Item("CTN", i).Value))
                itemCmd.Parameters.AddWithValue("?", Val(DataGridView1.Item("CBM", i).Value))
                itemCmd.Parameters.AddWithValue("?", Val(DataGridView1.Item("GrossWeight", i).Value))
                itemCmd.Parameters.AddWithValue("?", Val(DataGridView1.Item("NetWeight", i).Value))
                itemCmd.Parameters.AddWithValue("?", Val(DataGridView1.Item("Length", i).Value))
                itemCmd.Parameters.AddWithValue("?", Val(DataGridView1.Item("dgvWidth", i).Value))
                itemCmd.Parameters.AddWithValue("?", Val(DataGridView1.Item("dgvHeight", i).Value))
                itemCmd.Parameters.AddWithValue("?", Convert.ToString(DataGridView1.Item("SLNo", i).Value))
                itemCmd.Parameters.AddWithValue("?", Convert.ToString(DataGridView1.Item("StyleSize", i).Value))
                itemCmd.Parameters.AddWithValue("?", Convert.ToString(DataGridView1.Item("PONo", i).Value))
                itemCommands.Add(itemCmd)
            End If
        Next
        ' Building the item commands first lets this check stop the save before the connection is
        ' opened, so nothing is written.
        If itemCommands.Count = 0 Then
            MessageBox.Show("Provide Order Quantity", belnelor)
            Exit Sub
        End If
        cmd.CommandType = CommandType.Text
        cmd.CommandText = SqlTextOrder
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("?", If(InvoiceNumber, ""))
        ' .Date drops the time part, so only the calendar day is stored for each picker.
        cmd.Parameters.AddWithValue("?", DateTimePickerInvoiceDate.Value.Date)
        cmd.Parameters.AddWithValue("?", TextBoxSCNo.Text)
        cmd.Parameters.AddWithValue("?", DateTimePickerSCDate.Value.Date)
        cmd.Parameters.AddWithValue("?", TextBoxExpNo.Text)
        cmd.Parameters.AddWithValue("?", DateTimePickerEXPDate.Value.Date)
        cmd.Parameters.AddWithValue("?", TextBoxLCNo.Text)
        cmd.Parameters.AddWithValue("?", DateTimePickerLCDate.Value.Date)
        cmd.Parameters.AddWithValue("?", ComboBoxCustomer.Text)
        cmd.Parameters.AddWithValue("?", TextBoxBuyerAddress.Text)
        cmd.Parameters.AddWithValue("?", ComboBoxExporterBankName.Text)
        cmd.Parameters.AddWithValue("?", TextBoxExporterBankDetails.Text)
        cmd.Parameters.AddWithValue("?", TextBoxInvoiceOf.Text)
        cmd.Parameters.AddWithValue("?", ComboBoxPortOfLoading.Text)
        cmd.Parameters.AddWithValue("?", ComboBoxPortOfDelivery.Text)
        cmd.Parameters.AddWithValue("?", ComboBoxShippedBy.Text)
        cmd.Parameters.AddWithValue("?", TextBoxGoodsSize.Text)
        cmd.Parameters.AddWithValue("?", TextBoxGoodsDescription.Text)
        cmd.Parameters.AddWithValue("?", TextBoxInvoiceTotal.Text)
        cmd.Parameters.AddWithValue("?", ComboBoxInvoiceCurrency.Text)
        cmd.Parameters.AddWithValue("?", TextBoxTradeTerms.Text)
        cmd.Parameters.AddWithValue("?", TextBoxPaymentTerms.Text)
        cmd.Parameters.AddWithValue("?", TextBoxHSCode.Text)
        cmd.Parameters.AddWithValue("?", TextBoxTotalQuantity.Text)
        cmd.Parameters.AddWithValue("?", ComboBoxQuantityUnit.Text)
        cmd.Parameters.AddWithValue("?", TextBoxTotalGrossWeight.Text)
        cmd.Parameters.AddWithValue("?", ComboBoxGrossWeightUnit.Text)
        cmd.Parameters.AddWithValue("?", TextBoxTotalNetWeight.Text)
        cmd.Parameters.AddWithValue("?", ComboBoxNetWeightUnit.Text)
        cmd.Parameters.AddWithValue("?", TextBoxTotalCarton.Text)
        cmd.Parameters.AddWithValue("?", ComboBoxCartonUnit.Text)
        cmd.Parameters.AddWithValue("?", TextBoxInvoiceNote.Text)
        cmd.Parameters.AddWithValue("?", ComboBoxConsignee.Text)
        cmd.Parameters.AddWithValue("?", TextBoxConsigneeAddress.Text)
        cmd.Parameters.AddWithValue("?", ComboBoxNotifyParty.Text)
        cmd.Parameters.AddWithValue("?", TextBoxNotifyPartyAddress.Text)
        cmd.Parameters.AddWithValue("?", Convert.ToString(UserName))
        cmd.Parameters.AddWithValue("?", DateTimePickerShipmentDate.Value.Date)
        cmd.Parameters.AddWithValue("?", TextBoxShipperContactPerson.Text)
        cmd.Parameters.AddWithValue("?", TextBoxBuyerContactPerson.Text)
        cmd.Parameters.AddWithValue("?", TextBoxShipmentTerms.Text)
        cmd.Parameters.AddWithValue("?", TextBoxPartialShipment.Text)
        cmd.Parameters.AddWithValue("?", TextBoxTolarence.Text)
        cmd.Parameters.AddWithValue("?", TextBoxExporterBankSwiftCode.Text)
        ' The header and the items run in one transaction. If any insert fails, everything
        ' written so far is rolled back, and the message box is the only report.
        Dim tx As OleDbTransaction = Nothing
        Try
            Conn.Open()
            tx = Conn.BeginTransaction()
            ' While the connection has a pending transaction, OleDb requires every command run on
            ' it to carry that transaction. That is why each item command is assigned it too.
            cmd.Transaction = tx
            ' The header is inserted before the items, all inside the same transaction.
            RowAffected = cmd.ExecuteNonQuery()
            For Each itemCmd As OleDbCommand In itemCommands
                itemCmd.Transaction = tx
                RowAffected += itemCmd.ExecuteNonQuery()
            Next
            tx.Commit()
        Catch ex As Exception
            ' tx is still Nothing if Open or BeginTransaction failed, and then there is nothing to
            ' roll back.
            If tx IsNot Nothing Then
                Try
                    ' A failing rollback is ignored so that the original error is the one
                    ' reported.
                    tx.Rollback()
                Catch
                End Try
            End If
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()

        ' The number is shown and printed only after a successful commit.
        TextBoxInvoiceNumber.Text = InvoiceNumber
        ' The number goes to PrintInvoice together with the format chosen in ComboBoxFormat.
        PrintInvoice(TextBoxInvoiceNumber.Text, ComboBoxFormat.Text)
    End Sub

    ''' <summary>
    ''' The invoice number box is cleared here as well as by ClearForm.
    ''' </summary>
    Private Sub ButtonClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClear.Click
        TextBoxInvoiceNumber.Text = ""
        ClearForm()
    End Sub

    Private Sub ButtonSearch_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSearch.GotFocus
        ' Without a pick from the search the invoice number is left as it is.
        If gSearchValue = "" Then Exit Sub
        ' Appending "#" makes Split always return at least one element. "A12#X" gives "A12".
        gSearchValue = gSearchValue & "#"
        TextBoxInvoiceNumber.Text = gSearchValue.Split("#"c)(0)
        ' Emptying gSearchValue stops a later focus on the button from applying the same pick
        ' again.
        gSearchValue = ""
        ' Focus moves to the number box only when the pick produced a non-empty number.
        If TextBoxInvoiceNumber.Text <> "" Then
            TextBoxInvoiceNumber.Focus()
        End If
    End Sub
End Class
