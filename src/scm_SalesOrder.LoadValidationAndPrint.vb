' Sets up a sales-order entry form and handles its item grid, pre-save checks and print preview.
' On load it fills the user's branch, location and department, and loads bank, sales-person,
' customer and style lists into combo boxes. Editing a StyleNo cell shows a style combo box over
' that cell. When the combo box loses focus, the chosen style's details are copied into the row
' recorded in DatagridProductNameRow, so that field links the two handlers. Every query shares the
' form-level SqlText, cmd, da and the dataset ds, with each result kept in its own named table.
Partial Public Class scm_SalesOrder
    Inherits System.Windows.Forms.Form

    Private Sub scm_SalesOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clearing ds first means every named table below starts empty. The style combo box takes
        ' the StyleNo column's width so it can cover a cell exactly. The shipment date defaults to
        ' one week from now.
        Me.WindowState = FormWindowState.Maximized
        ds.Tables.Clear()
        ButtonUpdate.Enabled = IIf(UserType = "Administrator", True, False)
        ComboBoxStyleNo.Width = DataGridView1.Columns("StyleNo").Width
        DateTimePickerSalesOrderShipmentDate.Value = (Now.AddDays(7))
        ' Branch and location come from the user's most recent EmployeeData row, the latest
        ' JoiningDateTime. Single quotes in the user name are doubled so they stay inside the SQL
        ' string literal.
        ComboBoxBranch.Text = GetSingleData("Branches", "BranchName", "Select top 1 BranchName from EmployeeData Where EmployeeID='" & Replace(UserName, "'", "''") & "' order by JoiningDateTime Desc")
        ComboBoxLocation.Text = GetSingleData("Branches", "JobArea", "Select top 1 JobArea from EmployeeData Where EmployeeID='" & Replace(UserName, "'", "''") & "' order by JoiningDateTime Desc")
        TextBoxSalesOrderPreparedBy.Text = UserName
        TextBoxSalesOrderPreparedByName.Text = UserFullName
        TextBoxSalesOrderPreparedByDesignation.Text = UserDesignation
        TextBoxSalesOrderPreparedByDepartment.Text = GetSingleData("EmployeeData", "DepartmentName", "select top 1 DepartmentName from EmployeeData  Where EmployeeID='" & Replace(UserName, "'", "''") & "' order by JoiningDateTime desc")

        ' The union with an empty string adds a blank choice to the list. UNION also removes
        ' duplicate bank names.
        SqlText = "select '' as BankName union select Distinct BankName from BankAccounts Where Active=1"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' Fill adds rows to any existing table of the same name, so the old rows are cleared first
        ' to avoid duplicates.
        If ds.Tables("BankName") Is Nothing = False Then ds.Tables("BankName").Clear()
        da.Fill(ds, "BankName")
        ' Because of the blank union row, this count is at least one whenever the query succeeds.
        If ds.Tables("BankName").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxBankName, ds.Tables("BankName"), "BankName", "BankName")
        End If

        ' Each entry joins the member name with the login in parentheses. Only members whose
        ' department contains "Marketing" are listed.
        SqlText = "select '' as MemberName Union select MemberName + ' (' + LoginName + ')' as MemberName from Members where MemberDepartment like '%Marketing%'"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("MemberName") Is Nothing = False Then ds.Tables("MemberName").Clear()
        da.Fill(ds, "MemberName")
        If ds.Tables("MemberName").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxSalesPerson, ds.Tables("MemberName"), "MemberName", "MemberName")
        End If

        FillCustomerList()
        FillStyleNo()
    End Sub

    ''' <summary>
    ''' Loads active customers plus a blank first choice. No row-count check is needed, because the
    ''' union always returns the blank row.
    ''' </summary>
    Private Sub FillCustomerList()
        SqlText = "Select '' as CUSTOMER_NAME Union select CUSTOMER_NAME from Customer Where CustomerActive=1"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("CUSTOMER_NAME") Is Nothing = False Then ds.Tables("CUSTOMER_NAME").Clear()
        da.Fill(ds, "CUSTOMER_NAME")
        PopulateComboV2(ComboBoxCustomer, ds.Tables("CUSTOMER_NAME"), "CUSTOMER_NAME", "CUSTOMER_NAME")
    End Sub

    ''' <summary>
    ''' Loads the active style numbers that feed the combo box floating over the grid's StyleNo
    ''' cells.
    ''' </summary>
    Private Sub FillStyleNo()
        SqlText = "Select '' as StyleNo Union select StyleNo from scm_Styles Where StyleActive=1"

        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("StyleNo") Is Nothing = False Then ds.Tables("StyleNo").Clear()
        da.Fill(ds, "StyleNo")
        PopulateComboV2(ComboBoxStyleNo, ds.Tables("StyleNo"), "StyleNo", "StyleNo")

    End Sub

    ''' <summary>
    ''' The combo box is hidden first so that editing any other column leaves it hidden. For a
    ''' StyleNo cell it is placed in the grid's parent, at the grid's location plus the cell's
    ''' display rectangle. The row index is saved for ComboBoxStyleNo_LostFocus.
    ''' </summary>
    Private Sub DataGridView1_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        Try
            ComboBoxStyleNo.Visible = False
            If DataGridView1.CurrentCellAddress.X = DataGridView1.Columns("StyleNo").Index Then
                ComboBoxStyleNo.Text = e.Control.Text
                ComboBoxStyleNo.Parent = Me.DataGridView1.Parent
                ' For example, a grid at (10, 50) with the cell rectangle at (120, 22) puts the
                ' combo box at (130, 72) in the parent's coordinates.
                ComboBoxStyleNo.Location = Me.DataGridView1.Location + DataGridView1.GetCellDisplayRectangle(DataGridView1.Columns("StyleNo").Index, DataGridView1.CurrentCell.RowIndex, False).Location
                ComboBoxStyleNo.Visible = True
                DatagridProductNameRow = DataGridView1.CurrentRow.Index
                ComboBoxStyleNo.BringToFront()
                ComboBoxStyleNo.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ComboBoxStyleNo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxStyleNo.LostFocus
        Try
            ' The text is written to the remembered row, not the current row, because focus may
            ' already have moved on.
            DataGridView1.Item("StyleNo", DatagridProductNameRow).Value = ComboBoxStyleNo.Text
            ComboBoxStyleNo.Visible = False


            SqlText = "select top 1 [Description],Unit,StyleStockInHand,MRP,StyleGroup,StyleSubGroup,ProductName from scm_Styles Where StyleNo='" & Replace(ComboBoxStyleNo.Text, "'", "''") & "'"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("SelectedStyle") Is Nothing = False Then ds.Tables("SelectedStyle").Clear()
            da.Fill(ds, "SelectedStyle")

            ' If no style matches, only the StyleNo cell changes, and the row's other cells keep
            ' their earlier values.
            If ds.Tables("SelectedStyle").Rows.Count > 0 Then
                DataGridView1.Item("dgvProductName", DatagridProductNameRow).Value = ds.Tables("SelectedStyle").Rows(0)("ProductName")
                DataGridView1.Item("InventoryDetails", DatagridProductNameRow).Value = ds.Tables("SelectedStyle").Rows(0)("Description")
                DataGridView1.Item("Unit", DatagridProductNameRow).Value = ds.Tables("SelectedStyle").Rows(0)("Unit")
                ' A null stock-in-hand is shown as 0. Note that IIf evaluates both of its
                ' branches.
                DataGridView1.Item("StockQuantity", DatagridProductNameRow).Value = IIf(IsDBNull(ds.Tables("SelectedStyle").Rows(0)("StyleStockInHand")) = True, 0, ds.Tables("SelectedStyle").Rows(0)("StyleStockInHand"))
                ' The AMOUNT cell starts at the style's MRP.
                DataGridView1.Item("AMOUNT", DatagridProductNameRow).Value = ds.Tables("SelectedStyle").Rows(0)("MRP")
                DataGridView1.Item("StyleGroup", DatagridProductNameRow).Value = ds.Tables("SelectedStyle").Rows(0)("StyleGroup")
                DataGridView1.Item("StyleSubGroup", DatagridProductNameRow).Value = ds.Tables("SelectedStyle").Rows(0)("StyleSubGroup")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub DataGridView1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles DataGridView1.Scroll
        ' Scrolling moves the cells, so the combo box would no longer sit over its cell and is
        ' hidden.
        ComboBoxStyleNo.Visible = False
    End Sub

    Private Sub DataGridView1_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.Sorted
        ' Sorting reorders the rows, which makes the saved row index and the combo box's position
        ' outdated.
        ComboBoxStyleNo.Visible = False
    End Sub

    Private Sub InventorySalesOrder_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Shown fires only once, the first time the form is displayed.
        DisplayStatus = 1
    End Sub

    ''' <summary>
    ''' Builds the next number as two-digit year, two-digit month and five digits, one more than
    ''' the highest of this month's orders; with 00011 the highest so far it ends in 00012.
    ''' </summary>
    Private Function getGRN() As String
        ' Only orders entered in the server's current year and month count. Coalesce makes the
        ' first order of a month end in 00001. The last five characters of SalesOrderNumber must
        ' be numeric for the cast to work.
        Return GetSingleData("scm_SalesOrder", "GRNNo", "select right(cast(year(getdate()) as char(4)),2)+ right('0' + cast(month(getdate()) as varchar(2)),2)+ right('00000000' + cast(coalesce(max(cast(right(SalesOrderNumber,5) as Numeric(18,0))),0)+1 as varchar(5)),5) as GRNNo  from scm_SalesOrder where year(EntryOn)=year(getDate()) and month(EntryOn)=month(getDate())")
    End Function



    ''' <summary>
    ''' Returns True and shows a message at the first problem found, and selects the offending row
    ''' where there is one. The checks treat the grid's last row as the empty new-entry row and skip
    ''' it, so fewer than two rows means no item was entered.
    ''' </summary>
    Private Function NotValidData() As Boolean
        NotValidData = False



        If DataGridView1.Rows.Count < 2 Then
            MessageBox.Show("Provide Item", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
        Else
            Dim counter As Integer
            If DataGridView1.Rows.Count > 1 Then
                For counter = 0 To DataGridView1.Rows.Count - 2
                    If DataGridView1.Item("dgvProductName", counter).Value = "" Then
                        MessageBox.Show("Select Product", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        NotValidData = True
                        DataGridView1.Rows(counter).Selected = True
                        Exit Function
                    ElseIf DataGridView1.Item("StyleNo", counter).Value = "" Then
                        MessageBox.Show("Select Style No.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        NotValidData = True
                        DataGridView1.Rows(counter).Selected = True
                        Exit Function
                    Else

                        ' Thousands separators are stripped and written back, so "1,250" becomes
                        ' "1250" before IsNumeric and before saving.
                        DataGridView1.Item("StockQuantity", counter).Value = Replace(DataGridView1.Item("StockQuantity", counter).Value, ",", "")

                        If IsNumeric(DataGridView1.Item("StockQuantity", counter).Value) = False Then
                            MessageBox.Show("Provide valid quantity", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                            NotValidData = True
                            DataGridView1.Rows(counter).Selected = True
                            Exit Function
                        End If
                        DataGridView1.Item("Qty", counter).Value = Replace(DataGridView1.Item("Qty", counter).Value, ",", "")
                        ' An empty Qty is allowed. Only a non-empty value must be numeric.
                        If DataGridView1.Item("Qty", counter).Value <> "" Then
                            If IsNumeric(DataGridView1.Item("Qty", counter).Value) = False Then
                                MessageBox.Show("Provide valid quantity", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

                                NotValidData = True
                                DataGridView1.Rows(counter).Selected = True
                                Exit Function
                            End If
                        End If
                    End If
                Next counter
            End If
            ' Every pair of rows is compared, including the last row. Two rows with the same
            ' non-empty StyleNo and the same delivery date are rejected, and the time of day is
            ' ignored. For example, 9:00 and 17:00 on the same day count as a duplicate.
            For counter1 = 0 To DataGridView1.Rows.Count - 1
                For counter2 = counter1 + 1 To DataGridView1.Rows.Count - 1
                    If DataGridView1.Item("StyleNo", counter1).Value <> "" AndAlso DataGridView1.Item("StyleNo", counter2).Value = DataGridView1.Item("StyleNo", counter1).Value AndAlso CDate(DataGridView1.Item("BuyerProposedDeliveryDate", counter2).Value).Date = CDate(DataGridView1.Item("BuyerProposedDeliveryDate", counter1).Value).Date Then
                        MessageBox.Show("Duplicate Style No: " & DataGridView1.Item("StyleNo", counter1).Value & " and Date: " & CDate(DataGridView1.Item("BuyerProposedDeliveryDate", counter1).Value).Date, belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        NotValidData = True
                        Exit Function
                    End If
                Next
            Next
        End If
    End Function

    Private Sub ButtonPrintPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPrintPreview.Click
        ' The preview uses the order number currently in the text box, whether or not it has been
        ' saved.
        PrintReport(TextBoxSalesOrderNumber.Text)
    End Sub

    Private Sub PrintReport(ByVal SalesOrderNumber As String)
        ' Calls a stored procedure with a fixed report name, a fixed date range and the order
        ' number. If the fill fails, the cursor is restored and the method returns before any
        ' report is built.
        If DataGridView1.Rows.Count <= 0 Then Exit Sub
        SqlText = "Exec scm_spReports @ReportName='scmSalesOrder', @DateFrom='1/1/2000', @DateTo='1/1/2030', @Administrator=1, @EntryBy='', @InvoiceNo='" & Replace(SalesOrderNumber, "'", "''") & "', @ID='101', @ReceiptNumber='', @ReceiveFromType='IC', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
        Me.Cursor = Cursors.WaitCursor

        Try
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            ' Turning off constraint checks lets da.Fill load the report rows into ds without
            ' raising constraint errors.
            ds.EnforceConstraints = False
            If ds.Tables("Report") Is Nothing = False Then ds.Tables("Report").Clear()
            da.Fill(ds, "Report")
        Catch FillException As OleDb.OleDbException
            Me.Cursor = Cursors.Default
            MessageBox.Show(FillException.Message)
            Exit Sub
        End Try

        Try
            Dim r As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' Loads the report layout from the Reports folder under ResourcePath. It passes the
            ' pad-print check box and the current user as report parameters.
            r.Load(ResourcePath & "\Reports\CrystalReport_scm_SalesOrder.rpt")
            r.SetDataSource(ds.Tables("Report"))
            r.SetParameterValue("PadPrint", CheckBoxPadPrint.Checked)
            r.SetParameterValue("UserName", UserName)
            Dim ReportDialog As New Report
            ReportDialog.CrystalReportViewer1.ReportSource = r
            ReportDialog.WindowState = FormWindowState.Maximized
            ' The viewer opens as a child of this form's MDI parent, not as a modal dialog.
            ReportDialog.MdiParent = MdiParent
            ReportDialog.Show()
            ds.Tables("Report").Clear()
        Catch rx As Exception
            MessageBox.Show(rx.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub



    Private Sub TextBoxSalesOrderNumber_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxSalesOrderNumber.TextChanged
        ' Runs on every change to the text, including each keystroke while a number is typed.
        ShowExistingRecords(TextBoxSalesOrderNumber.Text)
    End Sub


End Class
