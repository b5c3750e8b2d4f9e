' Lists party returns stored in scm_ItemReturnToParty, deletes a chosen return, prints a return
' challan through Crystal Reports, and browses received items from scm_ItemReceive. A row header
' click copies that row into form-level fields, and deleteRecord builds its DELETE and
' stock-restore batch from those fields, so the click must come before a deletion for the intended
' row to be matched. UserDeletingRow asks for confirmation and sets bDeleteRecords, which
' UserDeletedRow reads before it calls deleteRecord. displaydata, ButtonPrintBill_Click and
' LoadDataP all fill the shared ds through the shared da and Conn under different table names. The
' search box filters whichever grid dgv holds, on the column col that a cell click picked.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio


Partial Public Class scm_ItemReturnToParty
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Stores the clicked row's values for deleteRecord. RETURN_DATE and ENTRY_ON are read as
    ''' FormattedValue, the text shown in the grid, so the DELETE compares them as strings that the
    ''' server must convert. The other cells are read as their raw Value.
    ''' </summary>
    Private Sub DataGridViewMaterialReceive_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridViewMaterialReceive.RowHeaderMouseClick
        Dim i As Integer = DataGridViewMaterialReceive.CurrentRow.Index
        With DataGridViewMaterialReceive
            ItemName = .Item(.Columns("ITEM_CODE").Index, i).Value
            price = .Item(.Columns("ITEM_PRICE").Index, i).Value
            ReceivedDate = .Item(.Columns("RETURN_DATE").Index, i).FormattedValue
            EntryOn = .Item(.Columns("ENTRY_ON").Index, i).FormattedValue
            qty = .Item(.Columns("QUANTITY").Index, i).Value
            item_weight = .Item(.Columns("WEIGHT").Index, i).Value
            item_size = .Item(.Columns("dgvSize").Index, i).Value
            ItemReceiveDate = .Item(.Columns("ReceiveDate").Index, i).Value
            ItemExpireDate = .Item(.Columns("ExpireDate").Index, i).Value
            ItemCostPrice = .Item(.Columns("CostPrice").Index, i).Value
            ItemBatch = .Item(.Columns("dgvBatch").Index, i).Value
            ' Putting the challan number into TextBoxInvNo makes the next displaydata call filter
            ' on this challan alone and ignore the date range.
            TextBoxInvNo.Text = DataGridViewMaterialReceive.Item("CHALLAN_NUMBER", DataGridViewMaterialReceive.CurrentRow.Index).Value
        End With
    End Sub

    ''' <summary>
    ''' Runs after the grid has already removed the row. bDeleteRecords was set by UserDeletingRow
    ''' just before, so only a confirmed deletion reaches the database. If the database delete
    ''' fails, the row stays gone from the grid until the grid is reloaded.
    ''' </summary>
    Private Sub DataGridViewMaterialReceive_UserDeletedRow(sender As Object, e As DataGridViewRowEventArgs) Handles DataGridViewMaterialReceive.UserDeletedRow
        If bDeleteRecords = True Then
            deleteRecord()
        End If

    End Sub

    ''' <summary>
    ''' Both branches set the flag, so an earlier Yes cannot carry over. Answering No sets e.Cancel,
    ''' and the row stays in the grid.
    ''' </summary>
    Private Sub DataGridViewMaterialReceive_UserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs) Handles DataGridViewMaterialReceive.UserDeletingRow
        If MessageBox.Show("Are you sure to delete this record?", mazedatech, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            bDeleteRecords = True
        Else
            bDeleteRecords = False
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Deletes the return row that matches the stored fields. When ComboBoxReturnFrom names one of
    ''' the three stock locations, the same batch adds the returned quantity, weight and size back
    ''' to that location's columns in scm_Items. For any other text, only the DELETE runs.
    ''' </summary>
    Private Sub deleteRecord()
        Dim vSqlString As String
        Dim RecordAffected As Integer
        ' CommandText is replaced below, so only Conn from this constructor matters.
        Dim cmd As OleDbCommand = New OleDbCommand(SqlText, Conn)
        Dim bUpdateStock As Boolean = False

        ' OleDb binds ? markers by position, so the parameters must be added in this order:
        ' ItemCode, RETURN_DATE, ENTRY_ON, ReturnFrom, then the stock ItemCode. Quantity and Price
        ' are written straight into the text from qty and price.
        vSqlString = "DELETE FROM scm_ItemReturnToParty WHERE [ItemCode]=? AND RETURN_DATE = ? AND Quantity=" & qty & " AND Price=" & price & " AND ENTRY_ON =? AND ReturnFrom=?"

        ' IF @@ROWCOUNT > 0 runs the stock update only when the DELETE removed at least one row,
        ' so a failed match leaves stock as it was. Removing a return adds its goods back to
        ' stock. For example, qty 5 on an ItemStockInHand of 20 gives 25.
        If ComboBoxReturnFrom.Text = "Central" Then
            vSqlString = vSqlString & "; IF @@ROWCOUNT > 0 update scm_Items set ItemStockInHand=ItemStockInHand+'" & qty & "', ItemStockInHandWeight=ItemStockInHandWeight+'" & item_weight & "',ItemStockInHandSize=ItemStockInHandSize+'" & item_size & "' Where ItemCode =?;"
            bUpdateStock = True
        End If
        If ComboBoxReturnFrom.Text = "Warehouse 2" Then
            vSqlString = vSqlString & "; IF @@ROWCOUNT > 0 update scm_Items set ItemStockInHandWarehouse2=ItemStockInHandWarehouse2+'" & qty & "', ItemStockInHandWeightWarehouse2=ItemStockInHandWeightWarehouse2+'" & item_weight & "',ItemStockInHandSizeWarehouse2=ItemStockInHandSizeWarehouse2+'" & item_size & "' Where ItemCode =?;"
            bUpdateStock = True
        End If
        If ComboBoxReturnFrom.Text = "Warehouse 3" Then
            vSqlString = vSqlString & "; IF @@ROWCOUNT > 0 update scm_Items set ItemStockInHandWarehouse3=ItemStockInHandWarehouse3+'" & qty & "', ItemStockInHandWeightWarehouse3=ItemStockInHandWeightWarehouse3+'" & item_weight & "',ItemStockInHandSizeWarehouse3=ItemStockInHandSizeWarehouse3+'" & item_size & "' Where ItemCode =?;"
            bUpdateStock = True
        End If

        With cmd
            .CommandType = CommandType.Text
            .CommandText = vSqlString
            .Parameters.AddWithValue("@ItemCode", If(ItemName, ""))
            .Parameters.AddWithValue("@ReturnDate", If(ReceivedDate, ""))
            .Parameters.AddWithValue("@EntryOn", If(EntryOn, ""))
            .Parameters.AddWithValue("@ReturnFrom", ComboBoxReturnFrom.Text)
            ' The fifth parameter is added only when a stock update was appended, which keeps the
            ' parameter count equal to the number of ? markers. ItemCode is bound twice because
            ' each ? is a separate position.
            If bUpdateStock Then .Parameters.AddWithValue("@StockItemCode", If(ItemName, ""))
        End With

        ' The connection is opened outside the Try, and the Catch closes it again before
        ' returning.
        Conn.Open()
        Try
            RecordAffected = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Return

        End Try
        Conn.Close()
        ' A count below 1 means no stored row matched all six values.
        If RecordAffected < 1 Then
            MessageBox.Show("No record was deleted.", mazedatech)
            Return
        End If
        MessageBox.Show("Record deleted.", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
    End Sub


    ''' <summary>
    ''' Reloads the returns grid. A challan number in TextBoxInvNo takes priority and drops the date
    ''' filter. Otherwise a supplier name adds a supplier match to the date range, and with neither
    ''' only the date range applies. The range compares the date part of Entry_On and includes both
    ''' ends.
    ''' </summary>
    Private Sub displaydata()

        Dim cmd As OleDbCommand

        SingleQuoteReplace(Me)
        ' .Date drops the time part. Picking the 1st to the 3rd therefore returns entries made on
        ' the 1st, 2nd and 3rd, whatever their time.
        Dim DateFrom As Date = DTPFrom.Value.Date
        Dim DateTo As Date = DTPTo.Value.Date

        ' The dates are joined in as text, so their format follows the current culture's
        ' Date-to-String conversion and must be one the server can parse.
        SqlText = "SELECT [ItemCode],[CHALLAN_NUMBER],[SUPPLIER],[RETURN_DATE],[QUANTITY],[Weight],[Size],[PRICE],[ORDER_REF_NUMBER],[RETURN_BY],[REMARKS],[ENTRY_BY],[ENTRY_ON],[ReceiveDate],[ExpireDate],[CostPrice],[BATCH] FROM [scm_ItemReturnToParty]" &
            " WHERE cast([Entry_On] as date) between '" & DateFrom & "' AND '" & DateTo & "'"

        If Trim(ComboBoxSupplierName.Text) <> "" Then
            SqlText = "SELECT [ItemCode],[CHALLAN_NUMBER],[SUPPLIER],[RETURN_DATE],[QUANTITY],[Weight],[Size],[PRICE],[ORDER_REF_NUMBER],[RETURN_BY],[REMARKS],[ENTRY_BY],[ENTRY_ON],[ReceiveDate],[ExpireDate],[CostPrice],[BATCH] FROM [scm_ItemReturnToParty]" &
                      " WHERE cast([Entry_On] as date) between '" & DateFrom & "' AND '" & DateTo & "' AND SUPPLIER=?"
        End If
        If Trim(TextBoxInvNo.Text) <> "" Then
            SqlText = "SELECT [ItemCode],[CHALLAN_NUMBER],[SUPPLIER],[RETURN_DATE],[QUANTITY],[Weight],[Size],[PRICE],[ORDER_REF_NUMBER],[RETURN_BY],[REMARKS],[ENTRY_BY],[ENTRY_ON],[ReceiveDate],[ExpireDate],[CostPrice],[BATCH] FROM [scm_ItemReturnToParty]" &
                      " WHERE CHALLAN_NUMBER=?"
        End If
        Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            ' The challan check comes before the supplier check here, as it does when SqlText is
            ' chosen above. This way the single parameter matches the single ? in the chosen text.
            If Trim(TextBoxInvNo.Text) <> "" Then
                cmd.Parameters.AddWithValue("@ChallanNumber", TextBoxInvNo.Text)
            ElseIf Trim(ComboBoxSupplierName.Text) <> "" Then
                cmd.Parameters.AddWithValue("@Supplier", ComboBoxSupplierName.Text)
            End If
            da.SelectCommand = cmd
            With ds
                ' Clearing the existing MATERIAL_RECEIVE table keeps Fill from appending to rows
                ' left by a previous search.
                .EnforceConstraints = False
                If ds.Tables("MATERIAL_RECEIVE") IsNot Nothing Then .Tables("MATERIAL_RECEIVE").Clear()
                da.Fill(ds, "MATERIAL_RECEIVE")
            End With
        Catch ex As OleDbException
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Return
        End Try

        Try
            ' The grid is rebuilt by hand. Some grid column names differ from the source columns:
            ' dgvSize takes SIZE, ITEM_PRICE takes PRICE and dgvBatch takes Batch.
            DataGridViewMaterialReceive.Rows.Clear()
            With ds.Tables("MATERIAL_RECEIVE")


                ' The grid was emptied first and each pass adds one row, so j always equals i.
                Dim j As Integer = 0
                For i As Integer = 0 To .Rows.Count - 1
                    DataGridViewMaterialReceive.Rows.Add()
                    DataGridViewMaterialReceive.Item("ITEM_CODE", j).Value = .Rows(i).Item("ItemCode")
                    DataGridViewMaterialReceive.Item("CHALLAN_NUMBER", j).Value = .Rows(i).Item("CHALLAN_NUMBER")
                    DataGridViewMaterialReceive.Item("SUPPLIER", j).Value = .Rows(i).Item("SUPPLIER")
                    DataGridViewMaterialReceive.Item("RETURN_DATE", j).Value = .Rows(i).Item("RETURN_DATE")
                    DataGridViewMaterialReceive.Item("QUANTITY", j).Value = .Rows(i).Item("QUANTITY")
                    DataGridViewMaterialReceive.Item("WEIGHT", j).Value = .Rows(i).Item("WEIGHT")
                    DataGridViewMaterialReceive.Item("dgvSize", j).Value = .Rows(i).Item("SIZE")
                    DataGridViewMaterialReceive.Item("ITEM_PRICE", j).Value = .Rows(i).Item("PRICE")
                    DataGridViewMaterialReceive.Item("ORDER_REF_NUMBER", j).Value = .Rows(i).Item("ORDER_REF_NUMBER")
                    DataGridViewMaterialReceive.Item("RETURN_BY", j).Value = .Rows(i).Item("RETURN_BY")
                    DataGridViewMaterialReceive.Item("REMARKS", j).Value = .Rows(i).Item("REMARKS")
                    DataGridViewMaterialReceive.Item("ENTRY_BY", j).Value = .Rows(i).Item("ENTRY_BY")
                    DataGridViewMaterialReceive.Item("ENTRY_ON", j).Value = .Rows(i).Item("ENTRY_ON")
                    DataGridViewMaterialReceive.Item("ReceiveDate", j).Value = .Rows(i).Item("ReceiveDate")
                    DataGridViewMaterialReceive.Item("ExpireDate", j).Value = .Rows(i).Item("ExpireDate")
                    DataGridViewMaterialReceive.Item("CostPrice", j).Value = .Rows(i).Item("CostPrice")
                    DataGridViewMaterialReceive.Item("dgvBatch", j).Value = .Rows(i).Item("Batch")
                    j = j + 1
                Next
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Prints the challan of the returns grid's current row. Its challan number and supplier are
    ''' passed to scm_spReports, whose date range is fixed in the text. The report's own DateFrom
    ''' and DateTo parameters come from DateTimePickerChallanDate and DTPTo.
    ''' </summary>
    Private Sub ButtonPrintBill_Click(sender As Object, e As EventArgs) Handles ButtonPrintBill.Click
        Dim cmd As OleDbCommand
        Dim DateFrom As Date = DateTimePickerChallanDate.Value.Date
        Dim DateTo As Date = DTPTo.Value.Date

        Dim InvoiceNo As String = ""
        Dim SupplierName As String = ""
        ' With no rows there is no CurrentRow to read, so the handler returns early.
        If DataGridViewMaterialReceive.RowCount < 1 Then Return
        InvoiceNo = DataGridViewMaterialReceive.Item("CHALLAN_NUMBER", DataGridViewMaterialReceive.CurrentRow.Index).Value
        SupplierName = DataGridViewMaterialReceive.Item("SUPPLIER", DataGridViewMaterialReceive.CurrentRow.Index).Value

        ' The two ? markers bind by position: the first takes InvoiceNo and the second, @ID, takes
        ' the supplier name.
        SqlText = "Exec scm_spReports @ReportName='ScmItemReturnToParty', @DateFrom='1/1/2000', @DateTo='1/1/2030', @Administrator=1, @EntryBy='', @InvoiceNo=?, @ID=?, @ReceiptNumber='', @ReceiveFromType='IC', @Branch='', @Location='', @Currency='', @PaymentMethod=''"

        Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@InvoiceNo", If(InvoiceNo, ""))
            cmd.Parameters.AddWithValue("@ID", If(SupplierName, ""))
            da.SelectCommand = cmd
            With ds
                .EnforceConstraints = False
                ' Tables.Clear removes every table in ds, including MATERIAL_RECEIVE and PRODUCT.
                ' displaydata and LoadDataP check for Nothing before clearing their table, so Fill
                ' simply recreates it.
                .Tables.Clear()
                da.Fill(ds, "Challan")
            End With
        Catch ex As OleDbException
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Return
        End Try

        Try

            Dim rptDocument As New CrystalDecisions.CrystalReports.Engine.ReportDocument()

            ' The report file is read from the Reports folder under ResourcePath. A missing file
            ' raises an exception, which the Catch below reports.
            rptDocument.Load(ResourcePath & "\Reports\CrystalReport_scm_ItemReturnToParty.rpt")
            rptDocument.SetDataSource(ds.Tables("Challan"))

            rptDocument.PrintOptions.PaperSize = PaperSize.PaperA4
            rptDocument.PrintOptions.PaperOrientation = PaperOrientation.Portrait

            Dim frm As New Report()
            ' These names must match the report's parameter names, and they are set after
            ' SetDataSource.
            rptDocument.SetParameterValue("DateFrom", DateFrom)
            rptDocument.SetParameterValue("DateTo", DateTo)

            rptDocument.SetParameterValue("Company", companyTitle)
            rptDocument.SetParameterValue("UserName", UserName)
            frm.CrystalReportViewer1.ReportSource = rptDocument
            frm.CrystalReportViewer1.Refresh()
            frm.WindowState = FormWindowState.Maximized
            ' The viewer opens maximized as a child of this form's MDI parent.
            frm.MdiParent = Me.MdiParent
            frm.Show()

            ' This clears only the local reference. The viewer still holds the document through
            ' ReportSource.
            If Not IsNothing(rptDocument) Then rptDocument = Nothing

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Filters dgv with VB Like. The text is wrapped in *, so it matches anywhere in the chosen
    ''' column's cell, and both sides are upper-cased, so case is ignored. For example, typing "ab"
    ''' gives "*AB*", which matches "XABY". Empty text gives "**", which shows every row.
    ''' </summary>
    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        Dim searchValue As String
        searchValue = "*" & TextBoxSearchValue.Text.ToUpper & "*"
        ' Falls back to DataGridView1 when no grid has been chosen yet.
        If dgv Is Nothing Then
            dgv = DataGridView1
        End If
        Try
            For i As Integer = 0 To dgv.Rows.Count - 1
                dgv.Rows(i).Visible = IIf(dgv.Item(col, i).Value.ToString.ToUpper Like searchValue, True, False)
            Next
        Catch ex As ArgumentException
            ' An incomplete pattern, such as an unclosed "[", leaves the rows as they are until
            ' the text forms a valid pattern.
        End Try
    End Sub

    ''' <summary>
    ''' Header clicks (RowIndex -1) are ignored. A cell click picks the search column and shows its
    ''' header text in the group box title.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If e.RowIndex = -1 Then Exit Sub
        If e.ColumnIndex <> -1 Then
            GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns.Item(e.ColumnIndex).HeaderText
            col = e.ColumnIndex
        End If
    End Sub

    Private Sub DataGridView1_Click(sender As Object, e As EventArgs) Handles DataGridView1.Click
        dgv = DataGridView1
    End Sub

    ''' <summary>
    ''' Adds a lookup row whose Code is one more than the value GetSingleData returns. With no
    ''' value, Code becomes 99 + 1, stored as "100", so the new row gets "101". CInt requires Code
    ''' to be numeric text.
    ''' </summary>
    Private Sub InsertNewValue(ByVal tblName As String, ByVal fldName As String, ByVal qry As String, ByVal newValue As String, Optional ByRef objName As String = " ")
        Dim Code As String
        Code = GetSingleData(tblName, fldName, qry)
        If Code = "" Then Code = 99 + 1

        SqlText = "INSERT INTO " & tblName & " (Code, Name, Description," &
           "EntryBy, EntryOn) " &
            "VALUES ('" & CStr(CInt(Code) + 1) & "',?,'',?,getdate())"


        ' The supplier variant fills the extra columns with single spaces and EstablishDate with
        ' Now as text. Both variants contain two ? markers, Name then EntryBy, so the same two
        ' parameters fit either one.
        If objName = "ComboBoxSupplier" Then
            SqlText = "INSERT INTO " & tblName & " (Code, Name, Description," &
           "EntryBy, EntryOn,Title, TradeLiceseNo, VATRegNo, TIN, CompanyType, Address1, Address2, City, Country, Zipcode, Fax, Telephone, Web, Mobile, Email, LeadTime, PaymentMode, ReturnPolicy, ContactPerson, Remarks, EstablishDate) " &
            "VALUES ('" & CStr(CInt(Code) + 1) & "',?,' ',?,getdate(),' ',' ',' ',' ',' ',' ',' ',' ',' ',' ',' ',' ',' ',' ',' ',' ',' ',' ',' ',' ','" &
            Now & "')"
        End If


        ' cmd and cmdresults are form-level fields, not locals.
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@Name", If(newValue, ""))
        cmd.Parameters.AddWithValue("@EntryBy", If(UserName, ""))
        Conn.Open()
        Try
            cmdresults = cmd.ExecuteNonQuery
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
    End Sub

    ''' <summary>
    ''' Builds a query on scm_ItemReceive for the location in ComboBoxReturnFrom. Central maps to
    ''' WarehouseNo '', Warehouse 2 to '2' and Warehouse 3 to '3'. Correlated subqueries add the
    ''' product and supplier names, with '' when none is found. If the combo text matches none of
    ''' the three, SqlText keeps its previous value.
    ''' </summary>
    Private Sub ButtonShowReceive_Click(sender As Object, e As EventArgs) Handles ButtonShowReceive.Click
        Try


            Dim DateFrom As Date = DateTimePickerSaleDateFrom.Value.Date
            Dim DateTo As Date = DateTimePickerSaleDateTo.Value.Date

            If ComboBoxReturnFrom.Text = "Central" Then
                SqlText = "select *, coalesce((Select top 1 ItemName from scm_Items p Where p.ItemCode=r.PRODUCT_CODE),'') as PRODUCT_NAME, coalesce((Select top 1 PARTY_NAME from PARTY Where r.SUPPLIER=PARTY_CODE),'') as SUPPLIER_NAME from scm_ItemReceive r Where cast(RECEIVE_DATE as date)>='" & DateTimePickerSaleDateFrom.Value.Date & "' and cast(RECEIVE_DATE as date)<='" & DateTimePickerSaleDateTo.Value.Date & "' and WarehouseNo=''"
            End If
            If ComboBoxReturnFrom.Text = "Warehouse 2" Then
                SqlText = "select *, coalesce((Select top 1 ItemName from scm_Items p Where p.ItemCode=r.PRODUCT_CODE),'') as PRODUCT_NAME, coalesce((Select top 1 PARTY_NAME from PARTY Where r.SUPPLIER=PARTY_CODE),'') as SUPPLIER_NAME from scm_ItemReceive r Where cast(RECEIVE_DATE as date)>='" & DateTimePickerSaleDateFrom.Value.Date & "' and cast(RECEIVE_DATE as date)<='" & DateTimePickerSaleDateTo.Value.Date & "' and WarehouseNo='2'"
            End If
            If ComboBoxReturnFrom.Text = "Warehouse 3" Then
                SqlText = "select *, coalesce((Select top 1 ItemName from scm_Items p Where p.ItemCode=r.PRODUCT_CODE),'') as PRODUCT_NAME, coalesce((Select top 1 PARTY_NAME from PARTY Where r.SUPPLIER=PARTY_CODE),'') as SUPPLIER_NAME from scm_ItemReceive r Where cast(RECEIVE_DATE as date)>='" & DateTimePickerSaleDateFrom.Value.Date & "' and cast(RECEIVE_DATE as date)<='" & DateTimePickerSaleDateTo.Value.Date & "' and WarehouseNo='3'"
            End If

            ' An invoice number replaces the date range with an exact challan match, still limited
            ' to the chosen location.
            If TextBoxSearchInvoiceNo.Text.Trim <> "" Then
                ' Doubling single quotes lets the number sit inside the quoted literal. For
                ' example, A'1 becomes A''1.
                Dim searchInvoiceNo As String = TextBoxSearchInvoiceNo.Text.Replace("'", "''")
                If ComboBoxReturnFrom.Text = "Central" Then
                    SqlText = "select *, coalesce((Select top 1 ItemName from scm_Items p Where p.ItemCode=r.PRODUCT_CODE),'') as PRODUCT_NAME, coalesce((Select top 1 PARTY_NAME from PARTY Where r.SUPPLIER=PARTY_CODE),'') as SUPPLIER_NAME from scm_ItemReceive r Where CHALLAN_NUMBER='" & searchInvoiceNo & "' and WarehouseNo=''"
                End If
                If ComboBoxReturnFrom.Text = "Warehouse 2" Then
                    SqlText = "select *, coalesce((Select top 1 ItemName from scm_Items p Where p.ItemCode=r.PRODUCT_CODE),'') as PRODUCT_NAME, coalesce((Select top 1 PARTY_NAME from PARTY Where r.SUPPLIER=PARTY_CODE),'') as SUPPLIER_NAME from scm_ItemReceive r Where CHALLAN_NUMBER='" & searchInvoiceNo & "' and WarehouseNo='2'"
                End If
                If ComboBoxReturnFrom.Text = "Warehouse 3" Then
                    SqlText = "select *, coalesce((Select top 1 ItemName from scm_Items p Where p.ItemCode=r.PRODUCT_CODE),'') as PRODUCT_NAME, coalesce((Select top 1 PARTY_NAME from PARTY Where r.SUPPLIER=PARTY_CODE),'') as SUPPLIER_NAME from scm_ItemReceive r Where CHALLAN_NUMBER='" & searchInvoiceNo & "' and WarehouseNo='3'"
                End If

            End If

            LoadDataP(SqlText)

        Catch ex As Exception
            MessageBox.Show(ex.Message, mazedatech)
            Exit Sub
        End Try
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub DataGridView2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick

    End Sub
    ''' <summary>
    ''' Lists the received items SqlText returns (scm_ItemReceive rows with PRODUCT_NAME and
    ''' SUPPLIER_NAME) in the received-items grid, as StockOutProductPartyReturn does.
    ''' </summary>
    Private Sub LoadDataP(ByVal SqlText As String)
        ' The SqlText parameter hides the form field of the same name, so this runs the query
        ' passed in by ButtonShowReceive_Click.
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        If ds.Tables("PRODUCT") IsNot Nothing Then ds.Tables("PRODUCT").Clear()
        da.Fill(ds, "PRODUCT")
        DataGridView1.Rows.Clear()
        For Each row As DataRow In ds.Tables("PRODUCT").Rows
            ' Values are added by position, so their order must follow the grid's column order.
            ' The ninth column is left empty with Nothing.
            DataGridView1.Rows.Add(row("SUPPLIER_NAME"), row("CHALLAN_NUMBER"), row("BATCH"), row("PRODUCT_CODE"), row("PRODUCT_NAME"), row("SUPPLIER"), row("PRICE"), row("VAT"), Nothing, row("QUANTITY"), row("Weight"), row("Size"), row("RECEIVE_DATE"), row("ExpireDate"))
        Next
    End Sub

End Class
