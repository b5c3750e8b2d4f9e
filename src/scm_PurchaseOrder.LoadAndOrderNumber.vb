Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class scm_PurchaseOrder

    ''' <summary>
    ''' Fills the suppliers, the items the code search and name combo pick from, the preparer, and
    ''' the SMTP server, sender, subject and message of 'scm Purchase Order' that Send Mail uses.
    ''' </summary>
    Private Sub scm_PurchaseOrder_Load(sender As Object, e As EventArgs) Handles Me.Load
        da.SelectCommand = New OleDbCommand("SELECT PARTY_CODE, PARTY_NAME FROM PARTY order by PARTY_NAME", Conn)
        ' Each shared DataSet table is cleared before Fill, so loading the form again replaces its
        ' rows instead of adding a second copy of them.
        If ds.Tables("PurchaseOrderSupplier") IsNot Nothing Then ds.Tables("PurchaseOrderSupplier").Clear()
        da.Fill(ds, "PurchaseOrderSupplier")
        PopulateComboV2(ComboBoxSupplier, ds.Tables("PurchaseOrderSupplier"), "PARTY_NAME", "PARTY_CODE")
        ' The supplier box starts blank after its list is filled.
        ComboBoxSupplier.Text = ""
        ' Only active items are loaded. The three stock columns are coalesced to 0, so the stock
        ' later copied into the grid is never DBNull.
        da.SelectCommand = New OleDbCommand("select ItemCode, ItemName, ItemCategory, ItemThickness, ItemUnitCost, coalesce(ItemStockInHand,0) as ItemStockInHand, coalesce(ItemStockInHandWeight,0) as ItemStockInHandWeight, coalesce(ItemStockInHandSize,0) as ItemStockInHandSize from scm_Items Where ItemActive=1", Conn)
        If ds.Tables("RECEIVINGPRODUCT") IsNot Nothing Then ds.Tables("RECEIVINGPRODUCT").Clear()
        da.Fill(ds, "RECEIVINGPRODUCT")
        PopulateComboV2(ComboBoxProductName, ds.Tables("RECEIVINGPRODUCT"), "ItemName", "ItemCode")
        ' "Central" is only a default, so a value already in the box is kept.
        If ComboBoxPurchaseOrderFrom.Text = "" Then ComboBoxPurchaseOrderFrom.Text = "Central"
        TextBoxPurchaseOrderPreparedBy.Text = UserName
        TextBoxPurchaseOrderPreparedByDesignation.Text = UserDesignation
        ' Only the mail settings are inside this Try. Errors from the supplier and item queries
        ' above are not caught here.
        Try
            da.SelectCommand = New OleDbCommand("SELECT [NetworkCredentialUserName],[NetworkCredentialPassword],[SMTPHost],[MailFrom],[SMTPPort],[MailSubject],[MailBody] FROM [EmailCommunication] Where EmailFor='scm Purchase Order'", Conn)
            If ds.Tables("PurchaseOrderEmail") IsNot Nothing Then ds.Tables("PurchaseOrderEmail").Clear()
            da.Fill(ds, "PurchaseOrderEmail")
            ' With no 'scm Purchase Order' row, the SMTP fields and both mail text boxes keep
            ' whatever they held before.
            If ds.Tables("PurchaseOrderEmail").Rows.Count > 0 Then
                With ds.Tables("PurchaseOrderEmail").Rows(0)
                    ' Appending "" turns a DBNull column into an empty string.
                    NetworkCredentialUserName = .Item("NetworkCredentialUserName") & ""
                    NetworkCredentialPassword = .Item("NetworkCredentialPassword") & ""
                    SMTPHost = .Item("SMTPHost") & ""
                    MailFrom = .Item("MailFrom") & ""
                    MailSubject = .Item("MailSubject") & ""
                    MailBody = .Item("MailBody") & ""
                    SmtpServer.Host = SMTPHost
                    ' Val reads "587" as 587 but a blank or non-numeric port as 0. SmtpClient
                    ' rejects 0, so the Catch shows the error and the credentials, subject and
                    ' message below stay unset.
                    SmtpServer.Port = CInt(Val(.Item("SMTPPort") & ""))
                    ' Credentials are set only when a user name is stored. Otherwise SmtpServer
                    ' keeps the credentials it already had.
                    If NetworkCredentialUserName <> "" Then SmtpServer.Credentials = New System.Net.NetworkCredential(NetworkCredentialUserName, NetworkCredentialPassword)
                    TextBoxEmailSubject.Text = MailSubject
                    TextBoxEmailMessage.Text = MailBody
                End With
            End If
        Catch ex As Exception
            ' The error is only shown, and the form still opens with the lists filled above.
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub scm_PurchaseOrder_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The flag is set after Load has finished and the form is on screen, so code that tests
        ' frmshown = 1 can tell these events apart from load-time events.
        frmshown = 1
    End Sub

    Private Sub ButtonPrintPreview_Click(sender As Object, e As EventArgs) Handles ButtonPrintPreview.Click
        ' PrintReport is called only when an order number is present, and it gets the box text
        ' unchanged.
        If TextBoxPurchaseOrderNumber.Text = "" Then
            MessageBox.Show("Select Purchase Order Number.", belnelor)
            Exit Sub
        End If
        PrintReport(TextBoxPurchaseOrderNumber.Text)
    End Sub

    ''' <summary>
    ''' A saved purchase order shows again: its supplier, costs and lines.
    ''' </summary>
    Private Sub TextBoxPurchaseOrderNumber_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPurchaseOrderNumber.TextChanged
        ' A blank number exits without clearing anything, so the fields shown before stay on
        ' screen.
        If TextBoxPurchaseOrderNumber.Text = "" Then Exit Sub
        ' The inner join means a master with no detail lines returns nothing. The left join keeps
        ' lines whose InventoryCode has no scm_Items row, and their name, category and thickness
        ' come back as DBNull.
        cmd = New OleDbCommand("select m.*, d.PurchaseOrderFrom, d.InventoryCode, d.OrderQuantity, d.OrderWeight, d.OrderSize, d.SN, d.ItemUnitPrice, d.ItemTotalPrice, d.DeliveryDate, d.Remarks as ItemRemarks, d.LastPurchaseRate, i.ItemName, i.ItemCategory, i.ItemThickness from scm_PurchaseOrderMaster m join scm_PurchaseOrderDetails d on d.PurchaseOrderNumber=m.PurchaseOrderNumber left join scm_Items i on i.ItemCode=d.InventoryCode where m.PurchaseOrderNumber=? order by d.SN", Conn)
        ' OleDb binds by position, so the parameter name is not used to match the "?".
        cmd.Parameters.AddWithValue("@PurchaseOrderNumber", TextBoxPurchaseOrderNumber.Text)
        da.SelectCommand = cmd
        If ds.Tables("ExistingPurchaseOrder") IsNot Nothing Then ds.Tables("ExistingPurchaseOrder").Clear()
        da.Fill(ds, "ExistingPurchaseOrder")
        ' The grid is cleared only after rows are found. Each keystroke runs this query, and a
        ' partial number that matches no order leaves the earlier lines shown.
        If ds.Tables("ExistingPurchaseOrder").Rows.Count = 0 Then Exit Sub
        DataGridView1.Rows.Clear()
        With ds.Tables("ExistingPurchaseOrder")
            ' Every joined row repeats the master columns, so row 0 supplies them.
            ComboBoxPurchaseOrderMode.Text = .Rows(0)("PurchaseOrderMode") & ""
            DateTimePickerPurchaseOrderDate.Value = .Rows(0)("PurchaseOrderDate")
            ComboBoxPurchaseOrderStatus.Text = .Rows(0)("PurchaseOrderStatus") & ""
            TextBoxPurchaseOrderApprovedBy.Text = .Rows(0)("PurchaseOrderApprovedBy") & ""
            ComboBoxPurchaseOrderType.Text = .Rows(0)("PurchaseOrderType") & ""
            TextBoxPurchaseOrderNote.Text = .Rows(0)("PurchaseOrderNote") & ""
            TextBoxProductionNo.Text = .Rows(0)("ProductionNo") & ""
            TextBoxSalesOrderNo.Text = .Rows(0)("SalesOrderNo") & ""
            ComboBoxSupplier.Text = .Rows(0)("Supplier") & ""
            TextBoxSupplierContact.Text = .Rows(0)("SupplierContact") & ""
            TextBoxContactPerson.Text = .Rows(0)("ContactPerson") & ""
            TextBoxTermsAndConditions.Text = .Rows(0)("TermsAndConditions") & ""
            TextBoxItemPrice.Text = .Rows(0)("ItemPrice") & ""
            TextBoxVAT.Text = .Rows(0)("VAT") & ""
            TextBoxShippingCost.Text = .Rows(0)("ShippingCost") & ""
            TextBoxOtherCost.Text = .Rows(0)("OtherCost") & ""
            TextBoxDiscount.Text = .Rows(0)("Discount") & ""
            For Each Line As DataRow In .Rows
                ' Rows.Add returns the new row's index. The grid SN is numbered 1, 2, 3… in d.SN
                ' order and is not copied from d.SN.
                Dim i As Integer = DataGridView1.Rows.Add()
                DataGridView1.Item("SN", i).Value = i + 1
                DataGridView1.Item("Selection", i).Value = Line("PurchaseOrderFrom")
                ' The detail Remarks is read through its alias ItemRemarks.
                DataGridView1.Item("Remarks", i).Value = Line("ItemRemarks")
                ' These ten grid columns have the same names as the query columns, so each one is
                ' copied straight across.
                For Each Column As String In {"InventoryCode", "ItemName", "ItemCategory", "ItemThickness", "OrderQuantity", "OrderWeight", "OrderSize", "ItemUnitPrice", "ItemTotalPrice", "LastPurchaseRate"}
                    DataGridView1.Item(Column, i).Value = Line(Column)
                Next
                ' DeliveryDate is copied only when it reads as a date, so a null leaves the cell
                ' empty.
                If IsDate(Line("DeliveryDate")) Then DataGridView1.Item("DeliveryDate", i).Value = Line("DeliveryDate")
            Next
        End With
    End Sub

    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        ' The combo is hidden on every edit start, so it never stays over a cell that is not in
        ' the item name column.
        ComboBoxProductName.Visible = False
        If DataGridView1.CurrentCell Is Nothing OrElse DataGridView1.CurrentCellAddress.X <> DataGridView1.Columns("ItemName").Index Then Exit Sub
        ComboBoxProductName.Text = e.Control.Text
        ComboBoxProductName.Parent = DataGridView1.Parent
        ' GetCellDisplayRectangle is relative to the grid, and adding the grid's Location gives
        ' parent coordinates. With the grid at (10,50) and the cell at (120,22), the combo lands
        ' at (130,72).
        ComboBoxProductName.Location = DataGridView1.Location + DataGridView1.GetCellDisplayRectangle(DataGridView1.Columns("ItemName").Index, DataGridView1.CurrentCell.RowIndex, False).Location
        ComboBoxProductName.Visible = True
        ' The row is remembered so LostFocus writes back to it even after the current cell moves.
        DatagridProductNameRow = DataGridView1.CurrentCell.RowIndex
        ComboBoxProductName.BringToFront()
        ComboBoxProductName.Focus()
    End Sub

    ''' <summary>
    ''' The item picked over the name cell comes in as the code search brings it.
    ''' </summary>
    Private Sub ComboBoxProductName_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxProductName.LostFocus
        ComboBoxProductName.Visible = False
        ' This also exits when the remembered row index is past the last row, for example after
        ' rows were removed.
        If ComboBoxProductName.Text = "" OrElse DatagridProductNameRow >= DataGridView1.Rows.Count Then Exit Sub
        ' An unchanged name does nothing, so any code or price the user edited by hand is kept.
        If DataGridView1.Item("ItemName", DatagridProductNameRow).Value & "" = ComboBoxProductName.Text Then Exit Sub
        If DataGridView1.Rows(DatagridProductNameRow).IsNewRow Then
            setProductFromSearch(ComboBoxProductName.Text)
        Else
            ' The name is looked up in the active-item table filled at load. Quotes are doubled so
            ' the name stays inside the Select literal.
            foundRows = ds.Tables("RECEIVINGPRODUCT").Select("ItemName='" & ComboBoxProductName.Text.Replace("'", "''") & "'")
            ' A name that is not in that list leaves the row unchanged.
            If foundRows.Length = 0 Then Exit Sub
            ' When names repeat, the first matching item is used.
            DataGridView1.Item("InventoryCode", DatagridProductNameRow).Value = foundRows(0)("ItemCode")
            DataGridView1.Item("ItemName", DatagridProductNameRow).Value = foundRows(0)("ItemName")
            DataGridView1.Item("ItemCategory", DatagridProductNameRow).Value = foundRows(0)("ItemCategory")
            DataGridView1.Item("ItemThickness", DatagridProductNameRow).Value = foundRows(0)("ItemThickness")
            ' The stock value comes from the coalesced ItemStockInHand, and the unit price from
            ' ItemUnitCost.
            DataGridView1.Item("StockQuantity", DatagridProductNameRow).Value = foundRows(0)("ItemStockInHand")
            DataGridView1.Item("ItemUnitPrice", DatagridProductNameRow).Value = foundRows(0)("ItemUnitCost")
        End If
    End Sub

    Private Sub DataGridView1_Scroll(sender As Object, e As ScrollEventArgs) Handles DataGridView1.Scroll
        ' Scrolling moves the cell away from the combo, so the combo is hidden instead of being
        ' left over a different row.
        ComboBoxProductName.Visible = False
    End Sub

    Private Sub DataGridView1_Sorted(sender As Object, e As EventArgs) Handles DataGridView1.Sorted
        ' After a sort the rows change places under the combo, so it is hidden.
        ComboBoxProductName.Visible = False
    End Sub
End Class
