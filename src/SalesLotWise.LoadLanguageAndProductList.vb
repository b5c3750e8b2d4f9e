' Switches the sales form's captions between Bangla and English, loads and extends the customer
' list, filters the item list by model and category, and opens the stock-expiry report. The
' customer and product handlers share the form-level SqlText, cmd, da and Conn objects and the
' dsSales tables CUSTOMER and spStockStatus. The product filter and package handlers read
' spStockStatus, so that table must already be filled before they run. While DisplayStatus is 0,
' the combo change handlers do nothing. The quantity and price labels hide themselves whenever
' their text holds no positive number.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Partial Public Class SalesLotWise
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the exact value "BN" selects Bangla; any other value, including "EN", empty or Nothing,
    ''' gets the English captions. Both branches set the same controls, so each caption has a value
    ''' in either language.
    ''' </summary>
    Private Sub languageSettings(ByVal SystemLanguage As String)
        If SystemLanguage = "BN" Then
            LabelItem.Text = "পণ্য"
            CheckBoxProductDetails.Text = "বিস্তারিত"
            LabelCustomer.Text = "ক্রেতা"
            LabelCustomerName.Text = "নাম"
            LabelCustomerAddress.Text = "ঠিকানা"
            LabelRemarks.Text = "নোট"
            LabelCheckDetails.Text = "বিস্তারিত"
            LabelCardDetails.Text = "বিস্তারিত"
            LabelCustomerDiscount.Text = "(-) ক্রেতা ছাড় %"
            LabelVAT.Text = "(+) ভ্যাট %"
            LabelCharges.Text = "(+) চার্জ %"
            LabelDiscount.Text = "(-) ছাড় %"
            LabelCashAmount.Text = "নগদ"
            LabelCardAmount.Text = "চেক/কার্ড"
            LabelCreditAmount.Text = "বাকি"
            LabelTotalAmount.Text = "মোট"
            LabelCustomerDiscDisplay.Text = "ক্রেতা ছাড়"
            LabelTotalVatDisplay.Text = "মোট ভ্যাট"
            LabelExtraChargeDisplay.Text = "অতিরিক্ত চার্জ"
            LabelDiscountDisplay.Text = "ছাড়"
            LabelTotalReturnDisplay.Text = "মোট ফেরত"
            LabelTotalDueDisplay.Text = "মোট বাকি"
            LabelAmountGivenDisplay.Text = "প্রদত্ত অর্থ"
            LabelChageDisplay.Text = "দিতে হবে"
            ButtonAddForm.Text = "নতুন ফর্ম"
            ButtonStockStatus.Text = "স্টক"
            LabelCopies.Text = "কপি"
            CheckBoxPOSPrint.Text = "পস প্রিন্ট"
            CheckBoxPadPrint.Text = "প্যাড প্রিন্ট"
            CheckBoxAutoPrint.Text = "রিপোর্ট দেখাবে"
            CheckBoxPrintChallan.Text = "চালান প্রিন্ট"
            LabelServeBy.Text = "পন্য প্রদানকারী:"
            CheckBoxAdvanceSale.Text = "অগ্রিম বিক্রি"
            ButtonPrintLastSale.Text = "সর্বশেষ বিক্রি"
            btnSave.Text = "বিক্রি হোক"
            ButtonProductReturn.Text = "পন্য ফেরত"
            ButtonCancelReturn.Text = "বাদ"
            LabelSaleDate.Text = "বিক্রি তারিখঃ"
            PRODUCT_CODE.HeaderText = "কোড"
            PRODUCT_NAME.HeaderText = "নাম"
            Stock.HeaderText = "স্টক"
            PRODUCT_STYLE.HeaderText = "সাবগ্রুপ"
            PRODUCT_MODEL.HeaderText = "জেনেরিক নাম/মডেল"
            PRODUCT_CATEGORY.HeaderText = "ধরন"
            PRODUCT_SALES_PRICE.HeaderText = "মূল্য"
            ITEM_CODE.HeaderText = "কোড"
            ITEM_NAME.HeaderText = "নাম"
            DG1_Stock.HeaderText = "স্টক"
            QTY.HeaderText = "পরিমান"
            AMOUNT.HeaderText = "মূল্য"
            Total.HeaderText = "মোট"
            ButtonSaveNewCustomer.Text = "নতুন ক্রেতা"
            ' The font change is relative to the current size: Bangla adds 3 points and English
            ' takes 3 away. Switching to Bangla and then back to English restores the starting
            ' size. Controls.OfType only walks labels placed directly on the form, not labels
            ' inside panels or group boxes.
            For Each ctrl As [Label] In Controls.OfType(Of Label)()
                ctrl.Font = New Font(ctrl.Font.Name, ctrl.Font.Size + 3, ctrl.Font.Style, ctrl.Font.Unit)
            Next
        Else
            LabelItem.Text = "Item:"
            CheckBoxProductDetails.Text = "Details"
            LabelCustomer.Text = "Customer"
            LabelCustomerName.Text = "Name"
            LabelCustomerAddress.Text = "Address"
            LabelRemarks.Text = "Remarks"
            LabelCheckDetails.Text = "Details"
            LabelCardDetails.Text = "Details"
            LabelCustomerDiscount.Text = "(-) Customer Disc.%"
            LabelVAT.Text = "(+) VAT/GST/TAX%"
            LabelCharges.Text = "(+) Charges (any)%"
            LabelDiscount.Text = "(-) Discount%"
            LabelCashAmount.Text = "Cash Amount"
            LabelCardAmount.Text = "Chk/Card Amount"
            LabelCreditAmount.Text = "Credit Amount"
            LabelTotalAmount.Text = "Total Amount"
            LabelCustomerDiscDisplay.Text = "Customer Disc."
            LabelTotalVatDisplay.Text = "Total VAT"
            LabelExtraChargeDisplay.Text = "Extra Charge"
            LabelDiscountDisplay.Text = "Discount"
            LabelTotalReturnDisplay.Text = "Total Return"
            LabelTotalDueDisplay.Text = "Total Due"
            LabelAmountGivenDisplay.Text = "Amount Given"
            LabelChageDisplay.Text = "Change"
            ButtonAddForm.Text = "New Form"
            ButtonStockStatus.Text = "Sock Status"
            LabelCopies.Text = "Copies"
            CheckBoxPOSPrint.Text = "POS Print"
            CheckBoxPadPrint.Text = "Pad Print"
            CheckBoxAutoPrint.Text = "Show Report"
            CheckBoxPrintChallan.Text = "Print Challan"
            LabelServeBy.Text = "Serve By:"
            CheckBoxAdvanceSale.Text = "Advance Sale"
            ButtonPrintLastSale.Text = "Last Sale"
            btnSave.Text = "&Sale"
            ButtonProductReturn.Text = "&Product Return"
            ButtonCancelReturn.Text = "&Cancel"
            LabelSaleDate.Text = "Sale Date:"
            PRODUCT_CODE.HeaderText = "Item Code"
            PRODUCT_NAME.HeaderText = "Item Name"
            Stock.HeaderText = "Stock"
            PRODUCT_STYLE.HeaderText = "Sub SubGroup"
            PRODUCT_MODEL.HeaderText = "Generic Name/Model"
            PRODUCT_CATEGORY.HeaderText = "Category"
            PRODUCT_SALES_PRICE.HeaderText = "Sale Price"
            ITEM_CODE.HeaderText = "Item Code"
            ITEM_NAME.HeaderText = "Item Name"
            DG1_Stock.HeaderText = "Stock"
            QTY.HeaderText = "Qty"
            AMOUNT.HeaderText = "Unit Price"
            Total.HeaderText = "Total"
            ButtonSaveNewCustomer.Text = "Save New &Customer"
            ' This undoes the +3 from the Bangla branch by subtracting 3 points from whatever size
            ' each top-level label has now.
            For Each ctrl As [Label] In Controls.OfType(Of Label)()
                ctrl.Font = New Font(ctrl.Font.Name, ctrl.Font.Size - 3, ctrl.Font.Style, ctrl.Font.Unit)
            Next
        End If

    End Sub

    Private Sub CheckBoxBangla_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxBangla.CheckedChanged
        ' IIf evaluates both strings and returns Object, which is passed to the String parameter.
        ' Checked gives "BN" and unchecked gives "EN".
        languageSettings(IIf(CheckBoxBangla.Checked, "BN", "EN"))
    End Sub
    ''' <summary>
    ''' The customer list opens as ButtonSaveNewCustomer fills it: a blank walk-in entry first (the
    ''' one clearfields selects), then each customer as "name code".
    ''' </summary>
    Private Sub SalesLotWise_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The first SELECT adds the blank row with code '0'. UNION merges it with one row per
        ' customer, whose display text is the name, a space and the code.
        SqlText = "select ' ' as CustomerName, '0' as Customer_Code " &
            "Union select  CUSTOMER_NAME + ' ' + CUSTOMER_CODE as CustomerName, CUSTOMER_CODE from customer"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' The CUSTOMER table is not cleared before this fill, unlike in the save handler, which
        ' clears it before refilling.
        da.Fill(dsSales, "CUSTOMER")
        PopulateComboV2(ComboBoxCustomer, dsSales.Tables("CUSTOMER"), "CustomerName", "CUSTOMER_CODE")
    End Sub

    ''' <summary>
    ''' Adds the typed name as a new customer only if no combo entry already begins with it, then
    ''' reloads the list and selects the new entry.
    ''' </summary>
    Private Sub ButtonSaveNewCustomer_Click(sender As Object, e As EventArgs) Handles ButtonSaveNewCustomer.Click
        Dim strCustomer As String = Trim(TextBoxCustomerName.Text)
        If strCustomer = "" Then
            Exit Sub
        End If
        ' FindString is a case-insensitive prefix match. If the user types "ab" while an entry
        ' "abc 105" exists, the name counts as found and nothing is inserted.
        If ComboBoxCustomer.FindString(strCustomer) >= 0 Then
        Else
            ' On an insert error, InsertNewCustomer returns an empty string, but the list is still
            ' reloaded below.
            Dim strCustomerCode As String = InsertNewCustomer(strCustomer)
            SqlText = "select ' ' as CustomerName, '0' as Customer_Code " &
                "Union select  CUSTOMER_NAME + ' ' + CUSTOMER_CODE as CustomerName, CUSTOMER_CODE from customer"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' Clearing first stops Fill from appending a second copy of every customer row to the
            ' existing table.
            If (dsSales.Tables("CUSTOMER") Is Nothing) = False Then
                dsSales.Tables("CUSTOMER").Clear()
            End If

            da.Fill(dsSales, "CUSTOMER")
            If dsSales.Tables("CUSTOMER").Rows.Count > 0 Then
                PopulateComboV2(ComboBoxCustomer, dsSales.Tables("CUSTOMER"), "CustomerName", "CUSTOMER_CODE")
            End If
            ' This matches the "name code" format from the query, so name "abc" with code 101
            ' selects "abc 101".
            ComboBoxCustomer.Text = strCustomer & " " & strCustomerCode
        End If
    End Sub
    ''' <summary>
    ''' Works out the next customer code as one more than the largest numeric customer code, inserts
    ''' the row, and returns that code as text. On failure it returns an empty string.
    ''' </summary>
    Function InsertNewCustomer(ByVal newValue As String) As String
        Dim tempCustomerId As String = ""
        tempCustomerId = GetSingleData("CUSTOMER", "CUSTOMER_CODE", "Select max(cast(dbo.RemoveNonNumericChar(CUSTOMER_CODE) as numeric(18,0))) as CUSTOMER_CODE from CUSTOMER")
        ' An empty lookup result falls back to 100, so the first customer gets code 101.
        If tempCustomerId = "" Then
            tempCustomerId = 100
        End If
        ' The new code is written into the SQL as a literal. The three ? markers are OleDb
        ' positional parameters, filled in order: title, name, then address. The remaining columns
        ' get a single space.
        SqlText = "Insert into CUSTOMER ([CUSTOMER_CODE]" &
            ",[CUSTOMER_TITLE]" &
            ",[CUSTOMER_NAME]" &
            ",[CUSTOMER_TYPE]" &
            ",[CUSTOMER_ADDRESS_1]" &
            ",[CUSTOMER_ADDRESS_2]" &
            ",[CUSTOMER_ADDRESS_CITY]" &
            ",[CUSTOMER_ADDRESS_ZIPCODE]" &
            ",[CUSTOMER_ADDRESS_COUNTRY]" &
            ",[CUSTOMER_TELEPHONE]" &
            ",[CUSTOMER_FAX]" &
            ",[CUSTOMER_MOBILE]" &
            ",[CUSTOMER_EMAIL]" &
            ",[CUSTOMER_WEB]) " &
            "VALUES " &
            "('" & CInt(tempCustomerId) + 1 & "'" &
            ",?" &
            ",?" &
            ",'Local'" &
            ",?" &
            ",N' '" &
            ",N' '" &
            ",N' '" &
            ",N' '" &
            ",N' '" &
            ",N' '" &
            ",N' '" &
            ",N' '" &
            ",N' ');"

        ' CustomerId is set before the insert runs, so it holds the new code even if
        ' ExecuteNonQuery fails.
        CustomerId = CInt(tempCustomerId) + 1
        cmd = New OleDbCommand(SqlText, Conn)
        ' Title and name both receive the typed name. The order of these three AddWithValue calls
        ' must match the ? order in the SQL.
        cmd.Parameters.AddWithValue("?", newValue)
        cmd.Parameters.AddWithValue("?", newValue)
        cmd.Parameters.AddWithValue("?", TextBoxCustomerAddress.Text)
        ' Conn must be closed on entry, because opening an already open OleDbConnection throws
        ' InvalidOperationException. Both exit paths close it again.
        Conn.Open()
        Try
            cmdresults = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Return ""
        End Try
        Conn.Close()
        ' The Integer CustomerId is converted to the String return value here.
        Return CustomerId
    End Function

    Private Sub ComboBoxProductModel_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ComboBoxProductModel.SelectedIndexChanged

        ' When DisplayStatus is 0, selection changes are ignored and the item list is not rebuilt.
        If DisplayStatus = 0 Then
            Exit Sub
        End If
        GenerateProductList(ComboBoxProductModel.Text, ComboBoxProductCategory.Text)
    End Sub

    Private Sub ProductCategory_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ComboBoxProductCategory.SelectedIndexChanged

        If DisplayStatus = 0 Then
            Exit Sub
        End If
        GenerateProductList(ComboBoxProductModel.Text, ComboBoxProductCategory.Text)

    End Sub
    ''' <summary>
    ''' Rebuilds ComboBoxItemName from spStockStatus using the model and category texts. When both
    ''' are empty, it hands over to UpdateStock instead.
    ''' </summary>
    Private Sub GenerateProductList(ProductModel As Object, ProductCategory As Object)
        If ProductModel = "" And ProductCategory = "" Then
            UpdateStock()

        Else
            Dim drKey() As Data.DataRow
            If ProductModel = "" And ProductCategory <> "" Then

                ' Each filter also keeps rows whose PRODUCT_NAME is empty. Single quotes are
                ' doubled so that a value such as O'Neil stays a valid filter literal.
                drKey = dsSales.Tables("spStockStatus").Select("PRODUCT_NAME = '' OR PRODUCT_CATEGORY = '" & ProductCategory.ToString.Replace("'", "''") & "'")
            ElseIf ProductModel <> "" And ProductCategory = "" Then

                drKey = dsSales.Tables("spStockStatus").Select("PRODUCT_NAME = '' OR PRODUCT_MODEL = '" & ProductModel.ToString.Replace("'", "''") & "'")
            Else

                ' AND binds tighter than OR, so the filter is: blank name OR (model matches AND
                ' category matches). Model "X1" with category "Tab" keeps the blank row plus rows
                ' that are both X1 and Tab.
                drKey = dsSales.Tables("spStockStatus").Select("PRODUCT_NAME = '' OR PRODUCT_MODEL = '" & ProductModel.ToString.Replace("'", "''") & "' AND PRODUCT_CATEGORY = '" & ProductCategory.ToString.Replace("'", "''") & "'")
            End If
            ' CopyToDataTable throws on an empty array. This check therefore leaves the combo
            ' unchanged when nothing matches.
            If drKey.Length > 0 Then
                PopulateComboV2(ComboBoxItemName, drKey.CopyToDataTable, "ProductSaleDisplay", Nothing)
            End If
        End If
    End Sub

    Private Sub ButtonClearForm_Click(sender As System.Object, e As System.EventArgs) Handles ButtonClearForm.Click
        clearfields()
    End Sub

    Private Sub TextBoxItemCode_TextChanged(sender As System.Object, e As EventArgs) Handles TextBoxItemCode.TextChanged

    End Sub

    Private Sub TextBoxItemCode_GotFocus(sender As Object, e As EventArgs) Handles TextBoxItemCode.GotFocus
        ' Removing the AcceptButton stops Enter in the item-code box from firing btnSave.
        ' LostFocus puts it back.
        Me.AcceptButton = Nothing
        LastPosition = 3
    End Sub

    Private Sub TextBoxItemCode_LostFocus(sender As Object, e As EventArgs) Handles TextBoxItemCode.LostFocus

        Me.AcceptButton = btnSave
    End Sub

    Private Sub ButtonExpireList_Click(sender As Object, e As EventArgs) Handles ButtonExpireList.Click
        ShowInventoryExpireList(Now(), Val(ComboBoxDays.Text))
    End Sub
    ''' <summary>
    ''' Lists received products whose ExpireDate falls from pNow to pNow plus pDays and that still
    ''' have PRODUCT_STOCK_IN_HAND above zero. The results are shown in a maximised Crystal report
    ''' window.
    ''' </summary>
    Sub ShowInventoryExpireList(ByVal pNow As Date, ByVal pDays As Integer)

        SqlText = "select CHALLAN_NUMBER, (select PARTY_NAME from Party Where Party_Code=SUPPLIER) as Supplier, RECEIVE_DATE, [ExpireDate], P.* " &
                    "from STOCK_IN_PRODUCT_RECEIVE as s " &
                    "inner join Product as p on s.PRODUCT_CODE =p.PRODUCT_CODE " &
                    "Where [ExpireDate]>=? and [ExpireDate]<=? and PRODUCT_STOCK_IN_HAND>0"
        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", pNow)
            ' The two ? markers are positional: first the window start, then the end. If
            ' ComboBoxDays holds non-numeric text, Val gives 0 days, and the window runs from now
            ' to now.
            cmd.Parameters.AddWithValue("?", pNow.AddDays(pDays))


            da.SelectCommand = cmd
            ' Constraints are turned off so that the joined P.* columns can fill the shared
            ' Reports table without key or constraint errors.
            ds.EnforceConstraints = False
            If (ds.Tables("Reports") Is Nothing) = False Then
                ds.Tables("Reports").Clear()
            End If
            da.Fill(ds, "Reports")

            Dim report As New ReportDocument
            report.Load(ResourcePath & "\Reports\CrystalReportInvenotryProductExpire.rpt")

            report.SetDataSource(ds.Tables("Reports"))
            ' Parameters 0 and 1 are recomputed from Now() and ComboBoxDays, not taken from pNow
            ' and pDays.
            report.SetParameterValue(0, Now())
            report.SetParameterValue(1, Now().AddDays(Val(ComboBoxDays.Text)))
            report.SetParameterValue("ReportTitle", companyTitle)
            report.SetParameterValue("ReportLanguage", SystemLanguage)
            Dim formCrystalReportsViewer As New Report
            formCrystalReportsViewer.CrystalReportViewer1.ReportSource = report
            formCrystalReportsViewer.CrystalReportViewer1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
            formCrystalReportsViewer.CrystalReportViewer1.Refresh()
            formCrystalReportsViewer.WindowState = FormWindowState.Maximized
            ' The viewer opens as a child of the same MDI parent as this form.
            formCrystalReportsViewer.MdiParent = MdiParent
            formCrystalReportsViewer.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' The catch block does not rethrow, so the cursor is reset after both success and failure.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Takes the chosen package's comma-separated PackageItemRange and assigns each product's
    ''' display text to ComboBoxItemName in turn.
    ''' </summary>
    Private Sub ComboBoxProductPackages_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxProductPackages.TextChanged
        Try
            If DisplayStatus = 0 Then
                Exit Sub
            End If
            If ComboBoxProductPackages.Text = "" Then
                Exit Sub
            End If
            ' This skips the type-name text that a data-bound combo can show in place of a real
            ' title.
            If ComboBoxProductPackages.Text = "System.Data.DataRowView" Then
                Exit Sub
            End If
            Dim drKey() As Data.DataRow
            drKey = dsSales.Tables("ProductPackagesSales").Select("PackageTitle = '" & ComboBoxProductPackages.Text.Replace("'", "''") & "'")
            ' A range of "P1, P2" splits into "P1" and " P2". Trim makes the second one "P2"
            ' before the lookup. An unknown package or code leaves drKey empty, so drKey(0) throws
            ' and the catch block shows the message.
            Dim strPacks() As String = drKey(0).Item("PackageItemRange").ToString.Split(",")
            For i = 0 To UBound(strPacks)
                drKey = dsSales.Tables("spStockStatus").Select("PRODUCT_CODE='" & strPacks(i).Trim() & "'")
                ' Each pass overwrites the text, so after the loop the combo shows the last code's
                ' product.
                ComboBoxItemName.Text = drKey(0).Item("ProductSaleDisplay")
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ButtonAddItem_Click(sender As Object, e As System.EventArgs) Handles ButtonAddItem.Click
        Dim frmAdjustment = New Inventory_PaymentAdjustmentMultiInvoice
        frmAdjustment.ShowDialog()

    End Sub

    Private Sub ButtonTrackSummary_Click(sender As System.Object, e As EventArgs) Handles ButtonTrackSummary.Click
        ' This uses the default SearchInvoice instance and prints by the track number typed in
        ' TextBoxTrackNumber.
        Dim searchForm = SearchInvoice
        searchForm.PrintReport(Now(), "", CheckBoxPadPrint.Checked, CheckBoxPOSPrint.Checked, "", MdiParent, False, TextBoxTrackNumber.Text)
    End Sub

    Private Sub ButtonInventoryHotItems_Click(sender As System.Object, e As EventArgs) Handles ButtonInventoryHotItems.Click
        Dim frms = Application.OpenForms
        ' Only one hot-items window is allowed. An open one is found by its Name and brought to
        ' the front.
        If frms.OfType(Of InventoryHotItems).Any Then
            frms("InventoryHotItems").BringToFront()
            Exit Sub
        End If

        Dim hotItems = New InventoryHotItems
        ' The new window gets a reference to this form and the sales-based choice before it is
        ' shown.
        hotItems.frmSales = Me
        hotItems.BasedOnSales = CheckBoxHotItemsBasedOnSales.Checked
        hotItems.Height = Me.Height - 25
        Dim currentScreen = Screen.FromPoint(Me.Location)
        ' The window is placed on the screen that contains this form's top-left corner, against
        ' the right edge of its working area (10 pixels past it) and 52 pixels below its top.
        hotItems.Location = New System.Drawing.Point(currentScreen.WorkingArea.Right - hotItems.Width + 10, currentScreen.WorkingArea.Top + 52)
        hotItems.Show()
    End Sub

    Private Sub LabelProductQuantity1_TextChanged(sender As Object, e As EventArgs) Handles LabelProductQuantity1.TextChanged
        ' Val reads only the leading number, so "2.5 kg" shows the label while "0", "" and "abc"
        ' hide it. The same rule applies to the other five quantity and six price labels below.
        LabelProductQuantity1.Visible = IIf(Val(LabelProductQuantity1.Text) > 0, True, False)
    End Sub

    Private Sub LabelProductQuantity2_TextChanged(sender As Object, e As EventArgs) Handles LabelProductQuantity2.TextChanged
        LabelProductQuantity2.Visible = IIf(Val(LabelProductQuantity2.Text) > 0, True, False)
    End Sub

    Private Sub LabelProductQuantity3_TextChanged(sender As Object, e As EventArgs) Handles LabelProductQuantity3.TextChanged
        LabelProductQuantity3.Visible = IIf(Val(LabelProductQuantity3.Text) > 0, True, False)
    End Sub

    Private Sub LabelProductQuantity4_TextChanged(sender As Object, e As EventArgs) Handles LabelProductQuantity4.TextChanged
        LabelProductQuantity4.Visible = IIf(Val(LabelProductQuantity4.Text) > 0, True, False)
    End Sub

    Private Sub LabelProductQuantity5_TextChanged(sender As Object, e As EventArgs) Handles LabelProductQuantity5.TextChanged
        LabelProductQuantity5.Visible = IIf(Val(LabelProductQuantity5.Text) > 0, True, False)
    End Sub

    Private Sub LabelProductQuantity6_TextChanged(sender As Object, e As EventArgs) Handles LabelProductQuantity6.TextChanged
        LabelProductQuantity6.Visible = IIf(Val(LabelProductQuantity6.Text) > 0, True, False)
    End Sub

    Private Sub LabelProductPrice1_TextChanged(sender As Object, e As EventArgs) Handles LabelProductPrice1.TextChanged
        LabelProductPrice1.Visible = IIf(Val(LabelProductPrice1.Text) > 0, True, False)
    End Sub

    Private Sub LabelProductPrice2_TextChanged(sender As Object, e As EventArgs) Handles LabelProductPrice2.TextChanged
        LabelProductPrice2.Visible = IIf(Val(LabelProductPrice2.Text) > 0, True, False)
    End Sub

    Private Sub LabelProductPrice3_TextChanged(sender As Object, e As EventArgs) Handles LabelProductPrice3.TextChanged
        LabelProductPrice3.Visible = IIf(Val(LabelProductPrice3.Text) > 0, True, False)
    End Sub

    Private Sub LabelProductPrice4_TextChanged(sender As Object, e As EventArgs) Handles LabelProductPrice4.TextChanged
        LabelProductPrice4.Visible = IIf(Val(LabelProductPrice4.Text) > 0, True, False)
    End Sub

    Private Sub LabelProductPrice5_TextChanged(sender As Object, e As EventArgs) Handles LabelProductPrice5.TextChanged
        LabelProductPrice5.Visible = IIf(Val(LabelProductPrice5.Text) > 0, True, False)
    End Sub

    Private Sub LabelProductPrice6_TextChanged(sender As Object, e As EventArgs) Handles LabelProductPrice6.TextChanged
        LabelProductPrice6.Visible = IIf(Val(LabelProductPrice6.Text) > 0, True, False)
    End Sub
End Class
