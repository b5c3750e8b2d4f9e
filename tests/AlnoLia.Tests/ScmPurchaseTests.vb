Imports System.Reflection

''' <summary>SCM: supplier selection from a purchase requisition, the purchase order, its print and mail.</summary>
Public Class ScmPurchaseTests
    ''' <summary>
    ''' Reads a control off a form by property name through reflection, including non-public ones,
    ''' and casts it to T.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub ARequisitionIsPricedBySupplierThenOrderedPrintedAndMailed()
        TestDatabase.Fresh()
        ScmReceiveTests.TwoItems()
        ' Every PARTY row gets the same mail address, phone, contact and terms, so the supplier
        ' picked later carries them.
        TestDatabase.Scalar("update PARTY set PARTY_EMAIL = 'sales@yarnmills.example', PARTY_TELEPHONE = '555', ContactPerson = 'Rina', TermsAndConditions = '30 days'")
        ' Schedule PS-1 needs 6 of yarn for ST-7 and 4 for ST-8.
        TestDatabase.Scalar("insert into scm_PlanningScheduleItems (ScheduleNo, StyleNo, ItemName, DepartmentName, ScheduleRequiredQty, SN) values ('PS-1', 'ST-7', 'Cotton Yarn', 'Department 1', 6, 1), ('PS-1', 'ST-8', 'Cotton Yarn', 'Department 2', 4, 2)")
        Dim requisition, selection, order As String
        ' This month's first order was deleted; the second is kept.
        Dim month As String = Date.Now.ToString("yyMM")
        TestDatabase.Scalar("insert into scm_PurchaseOrderMaster (PurchaseOrderNumber, EntryOn) values ('" & month & "00002', datetime('now','localtime'))")
        Using peer As New SmtpPeer, prompts As New Prompts(DialogResult.Yes)
            TestDatabase.Scalar("insert into EmailCommunication (EmailFor, MailFrom, SMTPHost, SMTPPort, MailSubject, MailBody) values ('scm Purchase Order', 'buyer@example.com', '127.0.0.1', " & peer.Port & ", 'Purchase order', 'Please supply.')")
            ' The schedule's needs of each item, over its styles, are what the requisition asks for.
            Using form As Form = DirectCast(Activator.CreateInstance(GetType(scm_Items).Assembly.GetType("AlnoLia.scm_PurchaseRequisition")), Form)
                form.Show()
                Application.DoEvents()
                Part(Of ComboBox)(form, "ComboBoxRequisitionFrom").Text = "Central"
                Part(Of TextBox)(form, "TextBoxSearchProductionScheduleNo").Text = "PS-1"
                Part(Of Button)(form, "ButtonAddItems").PerformClick()
                Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
                ' Summed over the two styles, the requisition asks for 6 + 4 = 10 of I001 Cotton
                ' Yarn, with 0 in stock.
                Assert.Equal("I001 Cotton Yarn 10 0", grid("InventoryCode", 0).Value & " " & grid("ItemName", 0).Value & " " & grid("OrderQuantity", 0).Value & " " & grid("StockQuantity", 0).Value)
                Part(Of ComboBox)(form, "ComboBoxRequisitionStatus").Text = "Approved"
                Part(Of Button)(form, "ButtonSave").PerformClick()
                ' The saved requisition's number feeds the supplier selection.
                requisition = Part(Of TextBox)(form, "TextBoxRequisitionNumber").Text
            End Using
            Using form As New scm_SupplierSelection
                form.Show()
                Application.DoEvents()
                Part(Of TextBox)(form, "TextBoxItemPurchaseRequisitionNo").Text = requisition
                Part(Of Button)(form, "ButtonAddItems").PerformClick()
                Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
                ' The current line gets 10 units at a price of 38.
                grid("PR_Qty", 0).Value = "10"
                grid("UnitPrice", 0).Value = "38"
                grid.CurrentCell = grid("ItemName", 0)
                Part(Of ComboBox)(form, "ComboBoxSupplier").Text = "Yarn Mills"
                ' LostFocus is called directly so the typed supplier is applied to the current
                ' line.
                form.GetType().GetMethod("ComboBoxSupplier_LostFocus", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, EventArgs.Empty})
                Part(Of ComboBox)(form, "ComboBoxSelectionStatus").Text = "Approved"
                Part(Of Button)(form, "ButtonSave").PerformClick()
                selection = Part(Of TextBox)(form, "TextBoxSelectionNumber").Text
                ' A second supplier price is kept by Update.
                grid("PR_Qty", 0).Value = "12"
                Part(Of Button)(form, "ButtonUpdate").PerformClick()
                ' The update is confirmed by its own message.
                Assert.Equal("Record updated properly.", prompts.Messages.Last())
                Dim printed As DataTable = ScmReceiveTests.Printed("Report", Part(Of Button)(form, "ButtonPrintPreview"))
                Assert.Equal("Cotton Yarn Yarn Mills 12 38", printed.Rows.Cast(Of DataRow).Select(Function(r) r("ItemName") & " " & r("Supplier") & " " & r("PR_Qty") & " " & r("UnitPrice")).Single())
            End Using
            ' The selection keeps the requisition's origin Central and ordered 10 alongside the
            ' updated 12, the supplier and the price of 38.
            Assert.Equal("Central I001 10 12 Yarn Mills 38", TestDatabase.Scalar("select m.SelectionFrom || ' ' || d.InventoryCode || ' ' || d.OrderQuantity || ' ' || d.PR_Qty || ' ' || d.Supplier || ' ' || d.UnitPrice from scm_SupplierSelectionMaster m join scm_SupplierSelectionDetails d on d.SelectionNumber = m.SelectionNumber"))
            Using form As New scm_PurchaseOrder
                form.Show()
                Application.DoEvents()
                Part(Of TextBox)(form, "TextBoxSupplierSelectionNo").Text = selection
                Dim offers As DataGridView = Part(Of DataGridView)(form, "DataGridView2")
                ' The first offer of the approved selection is made current before its items are
                ' added.
                offers.CurrentCell = offers("ItemName1", 0)
                Part(Of Button)(form, "ButtonAddItems").PerformClick()
                Part(Of DataGridView)(form, "DataGridView1")("ItemUnitPrice", 0).Value = "38"
                Part(Of ComboBox)(form, "ComboBoxPurchaseOrderStatus").Text = "Approved"
                ' The supplier picked brings its contact, mail address and terms.
                Dim supplier As ComboBox = Part(Of ComboBox)(form, "ComboBoxSupplier")
                ' Going to -1 first makes the next assignment a real change even if Yarn Mills was
                ' already selected, so SelectedIndexChanged is raised.
                supplier.SelectedIndex = -1
                supplier.SelectedIndex = supplier.FindStringExact("Yarn Mills")
                ' The order line is 12 × 38 = 456, and the VAT of 45.6 makes the net price 456 +
                ' 45.6 = 501.6.
                Part(Of TextBox)(form, "TextBoxVAT").Text = "45.6"
                ' Saving opens the printed order, whose row carries the phone 555 set on the party
                ' above.
                Dim printed As DataTable = ScmReceiveTests.Printed("Report", Part(Of Button)(form, "ButtonSave"))
                Assert.Equal("Yarn Mills Cotton Yarn 12 456 501.6 555", printed.Rows.Cast(Of DataRow).Select(Function(r) r("Supplier") & " " & r("ItemName") & " " & r("OrderQuantity") & " " & r("ItemTotalPrice") & " " & r("NetPrice") & " " & r("PARTY_TELEPHONE")).Single())
                order = Part(Of TextBox)(form, "TextBoxPurchaseOrderNumber").Text
                ' Only 00002 existed this month, so the new order gets 00003: the number follows
                ' the highest existing one, where a row count would have given 00002.
                Assert.Equal(month & "00003", order)
                ' The search buttons, focused without a pick, keep the order and its selection.
                For Each handler As String In {"ButtonSearch_GotFocus", "ButtonSearch1_GotFocus"}
                    form.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, EventArgs.Empty})
                Next
                Assert.Equal(order & " " & selection, Part(Of TextBox)(form, "TextBoxPurchaseOrderNumber").Text & " " & Part(Of TextBox)(form, "TextBoxSupplierSelectionNo").Text)
                ' The mail address came in with the supplier picked above.
                Assert.Equal("sales@yarnmills.example", Part(Of TextBox)(form, "TextBoxEmailTo").Text)
                ' The attached PDF is written under this folder, so it is created before sending.
                IO.Directory.CreateDirectory("D:/Belnelor/ERPReports/SCM_PurchaseOrder")
                Part(Of CheckBox)(form, "CheckBoxFileAttach").Checked = True
                Part(Of Button)(form, "ButtonSendMail").PerformClick()
                Dim mail As SmtpPeer.Message = peer.Messages.Single()
                ' The supplier's address is the only recipient.
                Assert.Equal({"<sales@yarnmills.example>"}, mail.Recipients.ToArray())
                Assert.Contains("Subject: Purchase order", mail.Data)
                ' The attachment is named after the order number.
                Assert.Contains(order & ".pdf", mail.Data)
                ' The order's status by supplier: nothing received yet.
                Dim status As DataTable = ScmReceiveTests.Printed("StockInReport", Sub() form.SupplierWisePOStatus(Date.Today.AddDays(-1), Date.Today.AddDays(1)))
                Assert.Equal("Yarn Mills Cotton Yarn 12 0 12", status.Rows.Cast(Of DataRow).Select(Function(r) r("Supplier") & " " & r("ItemName") & " " & r("OrderQuantity") & " " & r("ReceivedQuantity") & " " & r("RemainQuantity")).Single())
            End Using
        End Using
        ' The order master stores the approved status, the supplier, the 456 item price and the
        ' 501.6 net price.
        Assert.Equal("Approved Yarn Mills 456 501.6", TestDatabase.Scalar("select PurchaseOrderStatus || ' ' || Supplier || ' ' || ItemPrice || ' ' || NetPrice from scm_PurchaseOrderMaster where PurchaseOrderNumber = '" & order & "'"))
    End Sub

    <Fact>
    Public Sub EachSelectedLineNeedsASupplier_AndOnlyAnApprovedSelectionIsOrdered()
        TestDatabase.Fresh()
        ScmReceiveTests.TwoItems()
        ' PR-1 is approved and asks for 10 of I001; PR-2 is still pending and asks for 10 of I002.
        TestDatabase.Scalar("insert into scm_PurchaseRequisitionMaster (RequisitionNumber, RequisitionFrom, RequisitionDate, RequisitionStatus) values ('PR-1', 'Central', '2026-12-01', 'Approved'), ('PR-2', 'Central', '2026-12-01', 'Pending')")
        TestDatabase.Scalar("insert into scm_PurchaseRequisitionDetails (RequisitionNumber, SN, InventoryCode, OrderQuantity, OrderWeight, OrderSize) values ('PR-1', 1, 'I001', 10, 0, 0), ('PR-2', 1, 'I002', 10, 0, 0)")
        Dim selection As String
        Using prompts As New Prompts(DialogResult.Yes)
            Using form As New scm_SupplierSelection
                form.Show()
                Application.DoEvents()
                ' A requisition not yet approved brings nothing.
                Part(Of TextBox)(form, "TextBoxItemPurchaseRequisitionNo").Text = "PR-2"
                ' Typing a pending requisition's number lists no lines.
                Assert.Equal(0, Part(Of DataGridView)(form, "DataGridView2").Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                Part(Of TextBox)(form, "TextBoxItemPurchaseRequisitionNo").Text = "PR-1"
                Part(Of Button)(form, "ButtonAddItems").PerformClick()
                Part(Of Button)(form, "ButtonSave").PerformClick()
                ' Saving a line with no supplier is refused, and the message names that line's
                ' item.
                Assert.Equal("Select Supplier of Cotton Yarn.", prompts.Messages.Last())
                Part(Of DataGridView)(form, "DataGridView1")("Supplier", 0).Value = "Yarn Mills"
                ' The selection is saved as Pending, so it cannot be ordered.
                Part(Of ComboBox)(form, "ComboBoxSelectionStatus").Text = "Pending"
                Part(Of Button)(form, "ButtonSave").PerformClick()
                selection = Part(Of TextBox)(form, "TextBoxSelectionNumber").Text
            End Using
            Using form As New scm_PurchaseOrder
                form.Show()
                Application.DoEvents()
                Part(Of TextBox)(form, "TextBoxSupplierSelectionNo").Text = selection
                ' A pending selection offers no lines to the purchase order.
                Assert.Equal(0, Part(Of DataGridView)(form, "DataGridView2").Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                Part(Of Button)(form, "ButtonSave").PerformClick()
                ' Saving the order with no supplier picked is refused.
                Assert.Equal("Select Supplier", prompts.Messages.Last())
                ' An item code looked up twice gives one line, and Remove on the blank new row keeps it.
                Dim code As TextBox = Part(Of TextBox)(form, "TextBoxItemCodeS")
                For Each lookup As String In {"I002", "I002"}
                    code.Text = lookup
                    ' Each lookup sends Enter to the KeyUp handler, as if the code were typed and
                    ' confirmed.
                    form.GetType().GetMethod("TextBoxItemCodes_KeyUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {code, New KeyEventArgs(Keys.Enter)})
                Next
                Dim items As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
                ' The last row is the grid's blank new row, which is made current before Remove.
                items.CurrentCell = items("ItemName", items.Rows.Count - 1)
                form.GetType().GetMethod("LabelRemoveItem_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, EventArgs.Empty})
                Assert.Equal({"Zipper"}, items.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("ItemName").Value)).ToArray())
            End Using
        End Using
        ' None of the refused or pending steps saved a purchase order.
        Assert.Equal(0L, TestDatabase.Scalar("select count(*) from scm_PurchaseOrderMaster"))
    End Sub
End Class
