' Drives a sales form: it loads approved quotation items into the grid, adds items by typed code,
' runs a Login/Logout toggle and opens search and report dialogs. Every query reuses the shared
' SqlText, cmd and da objects and fills a named table in ds or dsSales, which is cleared before
' each refill. gSearchValue carries a choice from the general search form back into the quotation
' box when the quotation button regains focus. LastPosition records which input was last used, so
' that Enter in an empty item-code box can move on to the cash amount.
Imports System.Data.OleDb
Imports System.ComponentModel
Imports ClassLibraryMicrosoftVisualStudio
Partial Public Class SalesLotWise
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every edit of the quotation number, so each keystroke re-queries. Only a quotation
    ''' whose status is Approved returns rows, and each item's product code is looked up from its
    ''' stored name by the subquery.
    ''' </summary>
    Private Sub TextBoxPriceQuotation_TextChanged(sender As Object, e As EventArgs) Handles TextBoxQuotationNumber.TextChanged
        Try
            SqlText = "select (select Product_Code from Product Where PRODUCT_NAME = InventoryName) as ProductCode, OrderQuantity, Rate from InventoryQuotationItems Where QuotationNumber =(select QuotationNumber from InventoryQuotation where QuotationStatus='Approved' and QuotationNumber=?)"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@QuotationNumber", TextBoxQuotationNumber.Text)
            da.SelectCommand = cmd
            ' Fill appends rows to a table that already exists, so clearing it first leaves only
            ' the current quotation's items.
            If (ds.Tables("QuotationItems") IsNot Nothing) Then
                ds.Tables("QuotationItems").Clear()
            End If
            da.Fill(ds, "QuotationItems")

            ' With no match the grid is left untouched, so a partly typed number does not wipe the
            ' current list.
            If ds.Tables("QuotationItems").Rows.Count = 0 Then Exit Sub

            DataGridView1.Rows.Clear()

            With ds.Tables("QuotationItems")
                For i = 0 To ds.Tables("QuotationItems").Rows.Count - 1
                    ' Grid rows are addressed by the loop index i, so this relies on each
                    ' AddProductInList call adding exactly one grid row, in order, starting at row
                    ' 0.
                    Call AddProductInList(.Rows(i)("ProductCode"))
                    DataGridView1.Item("AMOUNT", i).Value = .Rows(i)("Rate")
                    DataGridView1.Item("QTY", i).Value = .Rows(i)("OrderQuantity")
                Next
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try

    End Sub
    Private Sub ButtonPriceQuotation_Click(sender As Object, e As EventArgs) Handles ButtonPriceQuotation.Click
        Dim FormGeneralSearch As New FormGeneralSearch
        ' gSearchValue is cleared so that the GotFocus handler only picks up a value chosen in
        ' this search.
        gSearchValue = ""
        FormGeneralSearch.PassQuery("select [QuotationNumber],[QuotationTo],[QuotationDate],[QuotationPreparedBy],[QuotationStatus],[QuotationApprovedBy],[QuotationNote],[EntryOn],[EntryBy],[QuotationToAddress],[QuotationValidTill],[QuotationTermsAndCondition],[QuotationSubTotal],[QuotationVAT],[QuotationShippingCost],[QuotationOtherCost],[QuotationTotalCost],[QuotationDiscount],[QuotationNetPayable] from [InventoryQuotation] where QuotationStatus='Approved'")
    End Sub
    Private Sub ButtonPriceQuotation_GotFocus(sender As Object, e As EventArgs) Handles ButtonPriceQuotation.GotFocus
        ' Appending "#" makes sure Split returns at least one element, so index 0 never fails. For
        ' example "Q15#ABC" gives "Q15", and an empty value gives "#", which gives "". Setting the
        ' text fires TextChanged, which loads that quotation.
        gSearchValue = gSearchValue + "#"
        TextBoxQuotationNumber.Text = gSearchValue.Split("#")(0)
        ' Cleared so that later focus changes do not apply the same quotation again.
        gSearchValue = ""

        If TextBoxQuotationNumber.Text <> "" Then
            TextBoxQuotationNumber.Focus()
        End If
    End Sub
    Private Sub LabelItem_Click(sender As Object, e As EventArgs) Handles LabelItem.Click

    End Sub

    ''' <summary>
    ''' Pressing Enter in either payment box saves the sale.
    ''' </summary>
    Private Sub TextBoxCashAmount_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxCashAmount.KeyUp
        If e.KeyCode = Keys.Enter Then
            SaveSales()
        End If
    End Sub
    Private Sub TextBoxCheckAmount_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxCheckAmount.KeyUp
        If e.KeyCode = Keys.Enter Then
            SaveSales()
        End If
    End Sub
    ''' <summary>
    ''' Pressing Enter with the box empty moves to the cash amount only when LastPosition is 2,
    ''' which this box's KeyPress handler sets. Pressing Enter with text in the box treats it as an
    ''' item code.
    ''' </summary>
    Private Sub TextboxItemCodeManual_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxItemCodeManual.KeyUp
        If e.KeyCode = Keys.Enter Then
            If TextBoxItemCodeManual.Text = "" Then
                If LastPosition = 2 Then
                    TextBoxCashAmount.Focus()
                End If
            Else
                ' Text before the first "$" is the product code, with single quotes doubled inside
                ' the SQL literal. For example, "P100$3" looks up code P100.
                Dim ItemName As String = GetSingleData("Product", "Product_Name", "select top 1 Product_Name from Product Where PRODUCT_CODE='" + TextBoxItemCodeManual.Text.Split("$")(0).Replace("'", "''") + "'")
                If ItemName <> "" Then
                    If TextBoxItemCodeManual.Text.Split("$").Length > 1 Then
                        ' The part after "$" becomes the pre-quantity only around the getItem
                        ' call, and is cleared again afterwards. With "P100$3", TextBoxPreQuantity
                        ' holds "3" while getItem runs.
                        TextBoxPreQuantity.Text = TextBoxItemCodeManual.Text.Split("$")(1)
                    End If
                    getItem(ItemName)
                    If TextBoxItemCodeManual.Text.Split("$").Length > 1 Then
                        TextBoxPreQuantity.Text = ""
                    End If
                    TextBoxItemCodeManual.Text = ""
                    TextBoxItemCodeManual.Focus()
                Else
                    ' When the code is unknown, the box is emptied and LastPosition goes back to
                    ' 1.
                    MessageBox.Show("Item not found.", belnelor)
                    LastPosition = 1
                    TextBoxItemCodeManual.Text = ""
                End If
            End If
        End If
    End Sub

    Private Sub TextboxItemCodeManual_GotFocus(sender As Object, e As EventArgs) Handles TextBoxItemCodeManual.GotFocus
        LastPosition = 1
    End Sub

    Private Sub ComboBoxItemName_GotFocus(sender As Object, e As EventArgs)
        LastPosition = 0
    End Sub
    Private Sub TextBoxItemCodeManual_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxItemCodeManual.KeyPress
        LastPosition = 2
    End Sub

    Private Sub TextBoxItemCodeManual_TextChanged(sender As Object, e As EventArgs) Handles TextBoxItemCodeManual.TextChanged

    End Sub
    ''' <summary>
    ''' The button caption is the login state: "Login" runs the checks below, and any other caption
    ''' logs out.
    ''' </summary>
    Private Sub ButtonLogin_Click(sender As Object, e As EventArgs) Handles ButtonLogin.Click
        Try
            If ButtonLogin.Text = "Login" Then
                If txtUserName.Text = "" Then
                    txtUserName.Focus()
                    MessageBox.Show("Provide User Name")
                    Exit Sub
                End If
                If txtPassword.Text = "" Then
                    txtPassword.Focus()
                    MessageBox.Show("Provide Password")
                    Exit Sub
                End If
                ' OleDb binds "?" placeholders by position, not by name, so the user name must be
                ' added before the password.
                SqlText = "exec checkdbusers ?,?"

                cmd = New OleDbCommand(SqlText, Conn)
                cmd.Parameters.AddWithValue("@UserName", txtUserName.Text)
                cmd.Parameters.AddWithValue("@Password", txtPassword.Text)
                da.SelectCommand = cmd
                If (ds.Tables("DBUSERS") IsNot Nothing) Then
                    ds.Tables("DBUSERS").Clear()
                End If

                da.Fill(ds, "DBUSERS")
                ' Any row returned by checkdbusers counts as valid credentials.
                If ds.Tables("DBUSERS").Rows.Count < 1 Then
                    MessageBox.Show("Invalid user or password", belnelor)
                    Me.Cursor = Cursors.Default
                    txtUserName.Focus()
                    Exit Sub
                End If

                ' Rows(0) assumes the user exists in DBUSERS. CurrentDate is the server date cast
                ' to a date, so the expiry check below ignores the time of day.
                SqlText = "select top 1 *, cast(getdate() as date) as CurrentDate from DBUSERS Where [USER_NAME]=?"

                cmd = New OleDbCommand(SqlText, Conn)
                cmd.Parameters.AddWithValue("@UserName", txtUserName.Text)
                da.SelectCommand = cmd
                If (ds.Tables("DBUserSetting") IsNot Nothing) Then
                    ds.Tables("DBUserSetting").Clear()
                End If

                da.Fill(ds, "DBUserSetting")
                ' A false USER_SYSTEM_ENTRY_STATUS blocks login even when the credentials were
                ' valid.
                If Not ds.Tables("DBUserSetting").Rows(0)("USER_SYSTEM_ENTRY_STATUS") Then
                    Me.Cursor = Cursors.Default
                    MessageBox.Show("You are not permitted to access.", belnelor)
                    Exit Sub
                End If
                ' Access lasts through the whole TILL day. With TILL on the 10th, login passes on
                ' the 10th and fails on the 11th.
                If CDate(ds.Tables("DBUserSetting").Rows(0)("USER_SYSTEM_ENTRY_TILL")) < CDate(ds.Tables("DBUserSetting").Rows(0)("CurrentDate")) Then
                    Me.Cursor = Cursors.Default
                    MessageBox.Show("Inform admin to extend access permission date.", belnelor)
                    Exit Sub
                End If
                'Controlling User Schedule
                SqlText = "Select top 1 SystemStatus,LoginRecord,SystemWorning, StartPage, coalesce(SystemLanguage, 'EN') as SystemLanguage, GETDATE() as CurrentDate,LicenseExpireDate, coalesce(SMSModule,0) as SMSModule, coalesce(EmailModule,'') as EmailModule, coalesce(UserScheduleCheck,0) as UserScheduleCheck from AdminPage"
                ' Reads the first AdminPage row. Because of the coalesce calls, a null
                ' UserScheduleCheck reads as 0, which skips the schedule check.
                cmd = New OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd
                If (ds.Tables("SystemStatus") IsNot Nothing) Then
                    ds.Tables("SystemStatus").Clear()
                End If
                da.Fill(ds, "SystemStatus")

                ' When the schedule check is on, three allowed windows are built as strings by
                ' joining today's date, a space and each stored FROM/TO value. Main.UserInSchedule
                ' then decides with LabelMessage whether login may continue.
                If ds.Tables("SystemStatus").Rows(0)("UserScheduleCheck") Then
                    UserScheduleCheck = True
                    USER_SYSTEM_ENTRY_FROM_1 = ds.Tables("DBUserSetting").Rows(0)("CurrentDate") & " " & ds.Tables("DBUserSetting").Rows(0)("USER_SYSTEM_ENTRY_FROM_1")
                    USER_SYSTEM_ENTRY_TO_1 = ds.Tables("DBUserSetting").Rows(0)("CurrentDate") & " " & ds.Tables("DBUserSetting").Rows(0)("USER_SYSTEM_ENTRY_TO_1")
                    USER_SYSTEM_ENTRY_FROM_2 = ds.Tables("DBUserSetting").Rows(0)("CurrentDate") & " " & ds.Tables("DBUserSetting").Rows(0)("USER_SYSTEM_ENTRY_FROM_2")
                    USER_SYSTEM_ENTRY_TO_2 = ds.Tables("DBUserSetting").Rows(0)("CurrentDate") & " " & ds.Tables("DBUserSetting").Rows(0)("USER_SYSTEM_ENTRY_TO_2")
                    USER_SYSTEM_ENTRY_FROM_3 = ds.Tables("DBUserSetting").Rows(0)("CurrentDate") & " " & ds.Tables("DBUserSetting").Rows(0)("USER_SYSTEM_ENTRY_FROM_3")
                    USER_SYSTEM_ENTRY_TO_3 = ds.Tables("DBUserSetting").Rows(0)("CurrentDate") & " " & ds.Tables("DBUserSetting").Rows(0)("USER_SYSTEM_ENTRY_TO_3")
                    If Main.UserInSchedule(LabelMessage) = False Then
                        Me.Cursor = Cursors.Default
                        MessageBox.Show("You are not in your Schedule time.", belnelor)
                        Exit Sub
                    End If
                End If

                ' Session values are stored only after every check has passed. The credential
                ' boxes are cleared and the caption switches to Logout.
                TempUserName = txtUserName.Text
                LabelTempUserName.Text = txtUserName.Text
                TempUserType = ds.Tables("DBUserSetting").Rows(0)("USER_TYPE")
                tempUserMaxDiscountPercent = ds.Tables("DBUserSetting").Rows(0)("USER_DISCOUNT_PERCENT")
                ButtonLogin.Text = "Logout"
                txtUserName.Text = ""
                txtPassword.Text = ""
            Else
                ' Logout resets the session user, type and maximum discount to empty or zero.
                LabelTempUserName.Text = ""
                TempUserName = ""
                TempUserType = ""
                tempUserMaxDiscountPercent = 0
                ButtonLogin.Text = "Login"
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Closing this form also closes an open InventoryHotItems form. The lookup by the string
    ''' "InventoryHotItems" needs that form's Name to match its type name.
    ''' </summary>
    Private Sub SalesLotWise_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        Dim openFrmes As FormCollection = Application.OpenForms
        Dim IsFormExistrslt As Boolean = openFrmes.OfType(Of InventoryHotItems).Any
        If IsFormExistrslt Then
            openFrmes.Item("InventoryHotItems").Close()
        Else

        End If
    End Sub
    Private Sub ButtonStock_Click(sender As Object, e As EventArgs) Handles ButtonStock.Click
        ' Shows stock for whatever text is in the item-code box, including any "$quantity" suffix.
        ShowItemStock(TextBoxItemCodeManual.Text)
    End Sub

    Private Sub ButtonLabelPrint_Click(sender As Object, e As EventArgs) Handles ButtonLabelPrint.Click
        Dim FormLabelPrint As New FormLabelPrint
        FormLabelPrint.ShowDialog()
    End Sub

    Private Sub TextBoxCustomerCode_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCustomerCode.TextChanged
        ' Re-queried on every edit. The combo box shows the customer's name followed by the code
        ' for an exact match, and otherwise shows whatever GetSingleData returns.
        SqlText = "select  top 1 CUSTOMER_NAME + ' ' + CUSTOMER_CODE as CustomerName from customer Where CUSTOMER_CODE='" + TextBoxCustomerCode.Text.Replace("'", "''") + "'"
        ComboBoxCustomer.Text = GetSingleData("customer", "CustomerName", SqlText)
    End Sub

    Private Sub DataGridView1_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        ' Numbers a row from 1 when it is entered, so the SN column is filled only for rows that
        ' have been entered.
        DataGridView1.Item("SN", e.RowIndex).Value = e.RowIndex + 1
    End Sub

    Private Sub TextBoxMemberID_TextChanged(sender As Object, e As EventArgs)

        ' Clearing first means a code with no match leaves CustomerId and both text boxes empty
        ' rather than stale.
        CustomerId = ""
        TextBoxCustomerName.Text = ""
        TextBoxCustomerAddress.Text = ""

        SqlText = "select MemberName, AddressLine1 + ' ,' + city  as MemberAddress from members where LoginName =?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@LoginName", TextBoxMemberID.Text)
        da.SelectCommand = cmd
        If (dsSales.Tables("SelectedMember") IsNot Nothing) Then
            dsSales.Tables("SelectedMember").Clear()
        End If
        da.Fill(dsSales, "SelectedMember")
        If dsSales.Tables("SelectedMember").Rows.Count > 0 Then
            ' CustomerId is set to the typed login name only when a member with that login name
            ' exists.
            CustomerId = TextBoxMemberID.Text
            TextBoxCustomerName.Text = dsSales.Tables("SelectedMember").Rows(0)("MemberName")
            TextBoxCustomerAddress.Text = dsSales.Tables("SelectedMember").Rows(0)("MemberAddress")
        End If

    End Sub

    Private Sub ButtonMemberUtilization_Click(sender As Object, e As EventArgs)

        Try
            Dim FormGeneralSearch As New FormGeneralSearchWithOrder
            Dim DateFrom As Date = DTPFrom.Value.Date
            ' Appending the time to the date string and converting back to a Date makes the range
            ' end at the last second of the chosen day. For example, 5 March becomes 5 March
            ' 23:59:59.
            Dim DateTo As Date = DTPTo.Value.Date & " 23:59:59.000"
            ' Both dates are embedded as text in the exec string, so their format follows the
            ' current culture's Date-to-String conversion.
            SqlText = "Exec Employee_spRecords @RecordName='OMS_MemberUtilizationReport', @DateFrom='" & DateFrom & "', @DateTo='" & DateTo & "', @Administrator=1, @EntryBy='', @InvoiceNo='', @ID='', @ReceiptNumber=''"
            FormGeneralSearch.Text = "Member Wise Utilization Report"
            FormGeneralSearch.RecordName = "OMS_MemberUtilizationReport"
            FormGeneralSearch.ShowDateInReport = True
            FormGeneralSearch.DTPFrom.Value = DateFrom
            FormGeneralSearch.DTPTo.Value = DateTo
            ' The report dialog is set to seven columns and shows the chosen dates before the
            ' query is passed in.
            FormGeneralSearch.ComboBoxNoofColumns.Text = 7
            FormGeneralSearch.PassQuery(SqlText)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

End Class
