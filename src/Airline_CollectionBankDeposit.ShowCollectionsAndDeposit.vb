Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Data.OleDb

Partial Class Airline_CollectionBankDeposit
    Inherits System.Windows.Forms.Form

    ''' <summary>Fills the filters and the bank lists; the depositor is the user.</summary>
    Private Sub Airline_CollectionBankDeposit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized
        ' Each pair holds a DataSet table name and the query that fills it. Every query unions a
        ' row of empty strings, so each list gets a blank entry; UNION also drops duplicate rows.
        For Each List As String() In {New String() {"DepositBranch", "select '' as Branch union select Branch from Airline_Branch"}, New String() {"DepositCollectionBy", "select '' as LoginName, '' as MemberName union select LoginName, MemberName from Members"},
                New String() {"DepositBank", "select '' as BankName union select distinct BankName from BankAccounts where coalesce(Active,1)=1"}}
            da.SelectCommand = New OleDbCommand(List(1), Conn)
            ' The tables live in the form's shared DataSet, so clearing before Fill keeps a second
            ' load from stacking new rows on top of the old ones.
            If ds.Tables(List(0)) IsNot Nothing Then ds.Tables(List(0)).Clear()
            da.Fill(ds, List(0))
        Next
        PopulateComboV2(ComboBoxBranch, ds.Tables("DepositBranch"), "Branch", "Branch")
        ' The value member is LoginName, which is what Label8_Click relies on when it sets
        ' SelectedValue to the user's login.
        PopulateComboV2(ComboBoxCollectionBy, ds.Tables("DepositCollectionBy"), "LoginName", "LoginName")
        PopulateComboV2(ComboBoxDepositBankName, ds.Tables("DepositBank"), "BankName", "BankName")
        ComboBoxCollectionType.Text = "EBT"
        ComboBoxCurrency.Text = "ALL"
        ComboBoxPaymentMethod.Text = "ALL"
        ComboBoxDepositType.Text = "Cash"
        ComboBoxDepositMethod.Text = "Cash"
        TextBoxDepositBy.Text = UserName
        TextBoxDepositByName.Text = UserFullName
        TextBoxDepositByDesignation.Text = UserDesignation
        ' The department is looked up by login, and coalesce turns a null department into an empty
        ' string.
        TextBoxDepositByDepartment.Text = GetSingleData("Members", "MemberDepartment", "select top 1 coalesce(MemberDepartment,'') as MemberDepartment from Members Where LoginName=?", UserName)
        ' frmShown is set only after the lists and default filters are in place. Change events
        ' raised while they are filled therefore return early from ShowCollections, and the single
        ' load below runs with every filter set.
        frmShown = 1
        ShowCollections()
    End Sub

    ''' <summary>The collections the filters pick that are not yet deposited in full, each offered whole.</summary>
    Private Sub ShowCollections()
        ' This guard stops the list from being reloaded while the form is still loading.
        If frmShown = 0 Then Exit Sub
        ' The seven "?" marks are bound by position, in the order of the array below: date from,
        ' date to, entry by, receive-from type, branch, currency and payment method. The "@p"
        ' names do not matter to OleDb.
        SqlText = "Exec Airline_spReports @ReportName='Bank Deposit Collections', @DateFrom=?, @DateTo=?, @Administrator=1, @EntryBy=?, @BankReconciliationStatus='', @DepositType='', @InvoiceNo='', @ID='', @ReceiptNumber='', @ReceiveFromType=?, @Branch=?, @Location='', @Currency=?, @PaymentMethod=?"
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            ' The end date is pushed to 23:59:59 so the whole last day is included; a To date of
            ' the 10th covers the 10th until 23:59:59. An empty currency or payment method is sent
            ' as "ALL".
            For Each Value As Object In New Object() {DateTimePickerFrom.Value.Date, CDate(DateTimePickerTo.Value.Date & " 23:59:59"), ComboBoxCollectionBy.Text, ComboBoxCollectionType.Text, ComboBoxBranch.Text, IIf(ComboBoxCurrency.Text = "", "ALL", ComboBoxCurrency.Text), IIf(ComboBoxPaymentMethod.Text = "", "ALL", ComboBoxPaymentMethod.Text)}
                cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, Value)
            Next
            da.SelectCommand = cmd
            If ds.Tables("DepositCollections") IsNot Nothing Then ds.Tables("DepositCollections").Clear()
            da.Fill(ds, "DepositCollections")
            ' The grid is rebuilt on every reload, so any ticks or edited amounts from the
            ' previous list are lost.
            DataGridView1.Rows.Clear()
            For Each row As DataRow In ds.Tables("DepositCollections").Rows
                Dim n As Integer = DataGridView1.Rows.Add()
                ' Each name here must match both a grid column and a column in the procedure's
                ' result.
                For Each Column As String In {"CollectionID", "CollectionDate", "CollectionType", "Currency", "PaymentMethod", "CollectionAmount", "CollectionBy", "PreviousDepositAmount", "CollectionFrom"}
                    DataGridView1.Item(Column, n).Value = row(Column)
                Next
                ' The offered amount is what is left of the collection. For example, 1000
                ' collected with 400 already deposited gives 600. A null PreviousDepositAmount
                ' becomes "" through ToString, and Val turns that into 0.
                DataGridView1.Item("DepositAmount", n).Value = Val(row("CollectionAmount").ToString) - Val(row("PreviousDepositAmount").ToString)
                ' Rows start unticked, so the deposit total after a reload is 0.
                DataGridView1.Item("SelectID", n).Value = False
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        DepositTotal()
    End Sub

    Private Sub DepositTotal()
        ' Only ticked rows count, and the new-row placeholder is skipped. For example, ticked rows
        ' offering 600 and 250 give a total of 850.
        TextBoxDepositAmount.Text = DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow AndAlso r.Cells("SelectID").Value = True).Sum(Function(r) Val(r.Cells("DepositAmount").Value))
    End Sub

    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        ShowCollections()
    End Sub

    ''' <summary>
    ''' Any of these filter changes reloads the list and clears the ticks.
    ''' </summary>
    Private Sub ComboBoxCollectionType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCollectionType.SelectedIndexChanged, ComboBoxCurrency.SelectedIndexChanged, ComboBoxPaymentMethod.SelectedIndexChanged, ComboBoxCollectionBy.SelectedIndexChanged
        ShowCollections()
    End Sub

    Private Sub DateTimePickerFrom_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerFrom.ValueChanged, DateTimePickerTo.ValueChanged
        ShowCollections()
    End Sub

    ''' <summary>The branch's locations; the list shows the branch's collections.</summary>
    Private Sub ComboBoxBranch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxBranch.SelectedIndexChanged
        ' The location list is refilled for the chosen branch before the collections are reloaded
        ' for it.
        cmd = New OleDbCommand("select Location from Airline_Branch where Branch=?", Conn)
        cmd.Parameters.AddWithValue("@Branch", ComboBoxBranch.Text)
        da.SelectCommand = cmd
        If ds.Tables("DepositLocation") IsNot Nothing Then ds.Tables("DepositLocation").Clear()
        da.Fill(ds, "DepositLocation")
        PopulateComboV2(ComboBoxLocation, ds.Tables("DepositLocation"), "Location", "Location")
        ShowCollections()
    End Sub

    ''' <summary>The accounts held at the bank chosen.</summary>
    Private Sub ComboBoxDepositBankName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxDepositBankName.SelectedIndexChanged
        cmd = New OleDbCommand("select AccountNumber from BankAccounts where BankName=? and coalesce(Active,1)=1", Conn)
        cmd.Parameters.AddWithValue("@BankName", ComboBoxDepositBankName.Text)
        da.SelectCommand = cmd
        If ds.Tables("DepositBankAccount") IsNot Nothing Then ds.Tables("DepositBankAccount").Clear()
        da.Fill(ds, "DepositBankAccount")
        PopulateComboV2(ComboBoxDepositBankAccount, ds.Tables("DepositBankAccount"), "AccountNumber", "AccountNumber")
    End Sub

    ''' <summary>"Collection By" picks the user's own collections.</summary>
    Private Sub Label8_Click(sender As Object, e As EventArgs) Handles Label8.Click
        ' Changing the selection raises SelectedIndexChanged, which reloads the list for this
        ' user.
        ComboBoxCollectionBy.SelectedValue = UserName
    End Sub

    Private Sub LabelSelectAl_Click(sender As Object, e As EventArgs) Handles LabelSelectAl.Click
        ' The placeholder row at the bottom of the grid is not a collection, so it is never
        ' ticked.
        For Each r As DataGridViewRow In DataGridView1.Rows
            If Not r.IsNewRow Then r.Cells("SelectID").Value = True
        Next
        DepositTotal()
    End Sub

    Private Sub LabelUnselectAll_Click(sender As Object, e As EventArgs) Handles LabelUnselectAll.Click
        For Each r As DataGridViewRow In DataGridView1.Rows
            If Not r.IsNewRow Then r.Cells("SelectID").Value = False
        Next
        DepositTotal()
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' A checkbox cell stays in edit mode until it is committed. Committing on click raises
        ' CellValueChanged at once, so the total follows each tick instead of waiting for the cell
        ' to lose focus.
        If e.RowIndex >= 0 AndAlso DataGridView1.Columns(e.ColumnIndex).Name = "SelectID" Then DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    ''' <summary>A deposit takes no more of a collection than is left of it; the total follows the ticks.</summary>
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' A row index of -1 is the header row.
        If e.RowIndex < 0 Then Exit Sub
        If DataGridView1.Columns(e.ColumnIndex).Name = "DepositAmount" Then
            ' The cap is the collection amount minus the earlier deposits. If 1000 was collected,
            ' 400 deposited before and 700 typed, the cell is reset to 600. That reset raises this
            ' event again, but 600 is not above 600, so it stops there.
            Dim Left As Double = Val(DataGridView1.Item("CollectionAmount", e.RowIndex).Value) - Val(DataGridView1.Item("PreviousDepositAmount", e.RowIndex).Value)
            If Val(DataGridView1.Item("DepositAmount", e.RowIndex).Value) > Left Then DataGridView1.Item("DepositAmount", e.RowIndex).Value = Left
        End If
        DepositTotal()
    End Sub

    ''' <summary>Deposits the ticked collections to the account chosen under the next deposit ID (BD, year, eight digits).</summary>
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        ' EndEdit commits a value still being typed, so the filter below sees it.
        DataGridView1.EndEdit()
        ' Ticked rows with a deposit of zero or less are left out of the details.
        Dim Rows As List(Of DataGridViewRow) = DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow AndAlso r.Cells("SelectID").Value = True AndAlso Val(r.Cells("DepositAmount").Value) > 0).ToList()
        If Rows.Count = 0 Or ComboBoxDepositBankName.Text = "" Or ComboBoxDepositBankAccount.Text = "" Then
            MessageBox.Show("Select the collections, the bank and the account", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' The header amount is recomputed from the current ticks right before it is saved as
        ' DepositAmount.
        DepositTotal()
        ' The prefix is "BD" plus the two-digit year: four characters, which is why the query
        ' compares left(DepositID,4).
        Dim Prefix As String = "BD" & Format(Now, "yy")
        ' The last eight characters of this year's IDs are read as numbers, and the highest plus
        ' one is taken. When no deposit exists yet, coalesce gives 0, so the first number is 1.
        cmd = New OleDbCommand("select coalesce(max(cast(right(DepositID,8) as Numeric(18,0))),0)+1 as N from Airline_CollectionBankDeposit where left(DepositID,4)=?", Conn)
        cmd.Parameters.AddWithValue("@Prefix", Prefix)
        da.SelectCommand = cmd
        If ds.Tables("DepositNo") IsNot Nothing Then ds.Tables("DepositNo").Clear()
        da.Fill(ds, "DepositNo")
        ' The number is padded to eight digits. For example, 42 becomes "00000042" after the
        ' prefix.
        Dim DepositID As String = Prefix & CLng(ds.Tables("DepositNo").Rows(0)(0)).ToString("00000000")
        ' The header insert and one detail insert per row are sent as a single batch through one
        ' ExecuteNonQuery. Parameters are therefore added in placeholder order across all
        ' statements: seventeen for the header, then seven for each row.
        cmd = New OleDbCommand("INSERT INTO Airline_CollectionBankDeposit (DepositID, DepositDate, DepositBy, DepositByDesignation, DepositByDepartment, DepositBankName, DepositBankAccount, DepositRefNo, DepositMethod, DepositType, Branch, Location, Currency, PaymentMethod, DepositAmount, Remarks, EntryBy) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?);", Conn)
        For Each Value As Object In New Object() {DepositID, DateTimePickerDepositDate.Value.Date, TextBoxDepositBy.Text, TextBoxDepositByDesignation.Text, TextBoxDepositByDepartment.Text, ComboBoxDepositBankName.Text, ComboBoxDepositBankAccount.Text, TextBoxDepositRefNo.Text, ComboBoxDepositMethod.Text, ComboBoxDepositType.Text, ComboBoxBranch.Text, ComboBoxLocation.Text, ComboBoxCurrency.Text, ComboBoxPaymentMethod.Text, Val(TextBoxDepositAmount.Text), TextBoxRemarks.Text, UserName}
            cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, Value)
        Next
        For Each Row As DataGridViewRow In Rows
            ' Each appended statement brings seven "?" marks, and the seven values added just
            ' after it keep the positional binding aligned.
            cmd.CommandText &= " INSERT INTO Airline_CollectionBankDepositDetails (DepositID, CollectionID, CollectionType, PaymentMethod, Currency, CollectionAmount, DepositAmount) VALUES (?,?,?,?,?,?,?);"
            For Each Value As Object In New Object() {DepositID, Row.Cells("CollectionID").Value, Row.Cells("CollectionType").Value, Row.Cells("PaymentMethod").Value, Row.Cells("Currency").Value, Val(Row.Cells("CollectionAmount").Value), Val(Row.Cells("DepositAmount").Value)}
                cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, Value)
            Next
        Next
        Try
            Conn.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        ' The new ID goes into the ID box so the report and voucher buttons act on this deposit.
        TextBoxID.Text = DepositID
        TextBoxDepositRefNo.Text = ""
        TextBoxRemarks.Text = ""
        ' Both grids are reloaded after the save, which also clears the ticks.
        ShowCollections()
        ButtonShowCollectionRecords_Click(sender, e)
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
    End Sub

    ''' <summary>Deposits made between the dates.</summary>
    Private Sub ButtonShowCollectionRecords_Click(sender As Object, e As EventArgs) Handles ButtonShowCollectionRecords.Click
        ' The deposit list uses deposit type "ALL" and no ID, over the dates in the report
        ' pickers.
        Dim Deposits As DataTable = DepositReportTable("Collection Bank Deposit", "ALL", "")
        If Deposits Is Nothing Then Exit Sub
        DataGridView2.Rows.Clear()
        For Each row As DataRow In Deposits.Rows
            Dim n As Integer = DataGridView2.Rows.Add()
            ' Each pair gives the grid column name first and the result column name second;
            ' several grid columns carry a "dgv" prefix.
            For Each Column As String() In {New String() {"DepositID", "DepositID"}, New String() {"DepositDate", "DepositDate"}, New String() {"DepositType", "DepositType"}, New String() {"dgvDepositAmount", "DepositAmount"}, New String() {"dgvPaymentMethod", "PaymentMethod"}, New String() {"dgvCurrency", "Currency"}, New String() {"DepositBy", "DepositBy"}, New String() {"Branch", "Branch"}, New String() {"dgvLocation", "Location"},
                    New String() {"DepositBankName", "DepositBankName"}, New String() {"DepositBankAccount", "DepositBankAccount"}, New String() {"DepositRefNo", "DepositRefNo"}, New String() {"DepositMethod", "DepositMethod"}, New String() {"Remarks", "Remarks"}, New String() {"EntryBy", "EntryBy"}, New String() {"DepositStatus", "DepositStatus"}, New String() {"BankReconciliationStatus", "BankReconciliationStatus"}}
                DataGridView2.Item(Column(0), n).Value = row(Column(1))
            Next
        Next
    End Sub

    Private Function DepositReportTable(ByVal ReportName As String, ByVal DepositType As String, ByVal ID As String) As DataTable
        SqlText = "Exec Airline_spReports @ReportName=?, @DateFrom=?, @DateTo=?, @Administrator=1, @EntryBy='', @BankReconciliationStatus='', @DepositType=?, @InvoiceNo='', @ID=?, @ReceiptNumber='', @ReceiveFromType='', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            For Each Value As Object In New Object() {ReportName, DateTimePickerDateFrom.Value.Date, CDate(DateTimePickerDateTo.Value.Date & " 23:59:59"), DepositType, ID}
                cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, Value)
            Next
            da.SelectCommand = cmd
            ' EnforceConstraints is a DataSet-wide setting, so it stays off for every table in the
            ' shared DataSet after this call.
            ds.EnforceConstraints = False
            If ds.Tables("DepositReport") IsNot Nothing Then ds.Tables("DepositReport").Clear()
            da.Fill(ds, "DepositReport")
            ' A copy is returned because the next call clears "DepositReport". Callers keep their
            ' own table, which the voucher then edits and the report binds to.
            Return ds.Tables("DepositReport").Copy()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' Nothing signals failure after the message is shown; every caller checks for it, and
            ' ShowDepositReport exits on it.
            Return Nothing
        End Try
    End Function

    Private Sub ShowDepositReport(ByVal Table As DataTable, ByVal ReportFile As String)
        If Table Is Nothing Then Exit Sub
        Dim rptDoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' The report file is loaded from the Reports folder under ResourcePath, and it must define
        ' the four parameters set below.
        rptDoc.Load(ResourcePath & "\Reports\" & ReportFile)
        rptDoc.SetDataSource(Table)
        rptDoc.SetParameterValue("DateFrom", DateTimePickerDateFrom.Value.Date)
        rptDoc.SetParameterValue("DateTo", DateTimePickerDateTo.Value.Date)
        rptDoc.SetParameterValue("Company", companyTitle)
        rptDoc.SetParameterValue("UserName", UserFullName & " (" & UserName & ")")
        Dim frmReport As New Report
        frmReport.CrystalReportViewer1.ReportSource = rptDoc
        frmReport.WindowState = FormWindowState.Maximized
        ' The report opens as a child of the same MDI parent as this form.
        frmReport.MdiParent = Me.MdiParent
        frmReport.Show()
    End Sub

    Private Sub ButtonReportOnDepositType_Click(sender As Object, e As EventArgs) Handles ButtonReportOnDepositType.Click
        ShowDepositReport(DepositReportTable("Collection Bank Deposit", IIf(ComboBoxDepositType.Text = "", "ALL", ComboBoxDepositType.Text), ""), "CrystalReport_Airline_CollectionBankDeposit.rpt")
    End Sub

    ''' <summary>The collections the deposit in the ID box took.</summary>
    Private Sub ButtonShowCollectionReport_Click(sender As Object, e As EventArgs) Handles ButtonShowCollectionReport.Click
        ShowDepositReport(DepositReportTable("Collection Bank Deposit Details", "", TextBoxID.Text.Trim), "CrystalReport_Airline_CollectionBankDeposit_Details.rpt")
    End Sub

    ''' <summary>The credit voucher of the deposit in the ID box, its ID as a barcode.</summary>
    Private Sub ButtonCreditVoucher_Click(sender As Object, e As EventArgs) Handles ButtonCreditVoucher.Click
        If TextBoxID.Text.Trim = "" Then
            MessageBox.Show("Provide Deposit ID", belnelor)
            Exit Sub
        End If
        Dim Voucher As DataTable = DepositReportTable("Bank Deposit Credit Voucher", "", TextBoxID.Text.Trim)
        If Voucher Is Nothing Then Exit Sub
        ' The barcode is drawn into the picture box first. Its image is then turned into bytes and
        ' stored in every row's DepositIDBarCode column, which the voucher result must have, so
        ' the report can print it.
        DrawBarCode(TextBoxID.Text.Trim, PictureBoxMoneyReceiptBarcode, 1, 18)
        For Each row As DataRow In Voucher.Rows
            row("DepositIDBarCode") = ConvertImagetoBytes(PictureBoxMoneyReceiptBarcode.Image)
        Next
        ShowDepositReport(Voucher, "CrystalReport_Airline_CreaditVoucher.rpt")
    End Sub

    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        ' Convert.ToString turns a null cell into an empty string instead of throwing.
        If e.RowIndex >= 0 Then TextBoxID.Text = Convert.ToString(DataGridView2.Item("DepositID", e.RowIndex).Value)
    End Sub

    ''' <summary>Opens the deposits in void-request mode.</summary>
    Private Sub ButtonPrepareVoidRequest_Click(sender As Object, e As EventArgs) Handles ButtonPrepareVoidRequest.Click
        ' A separate edit form is opened and relabelled for void requests. Only its caption and
        ' button text are changed here.
        Dim oForm As New Airline_CollectionBankDeposit_Edit
        oForm.Text = "Prepare VOID Request"
        oForm.ButtonVoid.Text = "Send VOID Request"
        oForm.MdiParent = Me.MdiParent
        oForm.Show()
    End Sub

End Class
