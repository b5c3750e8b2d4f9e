Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' A budget expense bill: its bill-for text and remarks (picked from phrases the user keeps), the
''' bill amount less the deductions by account head, saved under the next bill number; a saved bill
''' is loaded by its number, printed as the expense bill or made void.
''' </summary>
Partial Public Class BudgetBillGenerate
    Inherits System.Windows.Forms.Form

    Private Sub BudgetBillGenerate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadPhrases(ComboBoxBillFor, "BillFor")
        LoadPhrases(ComboBoxRemarks, "Remarks")
        LoadPhrases(ComboBoxRemarks2, "Remarks2")
        ' The union with an empty Head puts a blank entry in the heads list. Picking that entry
        ' does nothing, because ComboBoxDeductionHeads_SelectedIndexChanged exits on empty text.
        ' The union also drops duplicate heads.
        da.SelectCommand = New OleDbCommand("select '' as Head union select distinct Head from BudgetAccounts where HeadType='Deduction'", Conn)
        ' The table is cleared before each Fill into the same table name, so a second fill
        ' replaces the old rows instead of adding to them. The same pattern recurs before every
        ' Fill in this class.
        If ds.Tables("BudgetDeductionHeads") IsNot Nothing Then ds.Tables("BudgetDeductionHeads").Clear()
        da.Fill(ds, "BudgetDeductionHeads")
        PopulateCombo(ComboBoxDeductionHeads, ds, "BudgetDeductionHeads", "Head")
        ' Only PARTY_NAME is shown in the supplier box. The code is looked up again by that name
        ' when a supplier is picked.
        da.SelectCommand = New OleDbCommand("SELECT PARTY_CODE, PARTY_NAME FROM PARTY", Conn)
        If ds.Tables("BudgetSuppliers") IsNot Nothing Then ds.Tables("BudgetSuppliers").Clear()
        da.Fill(ds, "BudgetSuppliers")
        PopulateCombo(ComboBoxSupplier, ds, "BudgetSuppliers", "PARTY_NAME")
        ' The financial year is set before ShowBills runs, because ShowBills filters the list by
        ' TextBoxFinancialYear. formShown becomes 1 only after all the loading is done.
        DateTimePickerFianancialYear_ValueChanged(sender, e)
        ShowBills()
        formShown = 1
    End Sub

#Region "Bill for and remarks"
    ''' <summary>The phrases kept for a box; those the designer lists come first.</summary>
    Private Sub LoadPhrases(ByVal Combo As ComboBox, ByVal PhraseFor As String)
        ' All three phrase kinds share one table name and differ only by PhraseFor. That is why
        ' the table is cleared before each load.
        cmd = New OleDbCommand("select Phrase from BudgetBillPhrases where PhraseFor=? order by Phrase", Conn)
        cmd.Parameters.AddWithValue("@PhraseFor", PhraseFor)
        da.SelectCommand = cmd
        If ds.Tables("BudgetBillPhrases") IsNot Nothing Then ds.Tables("BudgetBillPhrases").Clear()
        da.Fill(ds, "BudgetBillPhrases")
        For Each row As DataRow In ds.Tables("BudgetBillPhrases").Rows
            ' A stored phrase already in the box is skipped. The designer's items therefore stay
            ' first, and a phrase kept in both places shows once.
            If Not Combo.Items.Contains(row("Phrase")) Then Combo.Items.Add(row("Phrase"))
        Next
    End Sub

    ''' <summary>Keeps the text of the box as a phrase of its list (+ buttons) or drops the picked one (- buttons).</summary>
    Private Sub KeepPhrase(ByVal Combo As ComboBox, ByVal PhraseFor As String, ByVal Phrase As String, ByVal Keep As Boolean)
        ' Blank or whitespace-only text is neither stored nor deleted.
        If Trim(Phrase) = "" Then Exit Sub
        ' The delete always runs. When keeping, the insert after it in the same command adds the
        ' phrase back, so keeping an existing phrase leaves one row rather than two.
        cmd = New OleDbCommand("Delete from BudgetBillPhrases where PhraseFor=? and Phrase=?" & If(Keep, "; Insert into BudgetBillPhrases (PhraseFor, Phrase) values (?,?)", ""), Conn)
        ' Parameters are positional. Keeping passes PhraseFor and Phrase twice, once for the
        ' delete and once for the insert; dropping passes them once.
        For Each Value As Object In If(Keep, New Object() {PhraseFor, Phrase, PhraseFor, Phrase}, New Object() {PhraseFor, Phrase})
            cmd.Parameters.AddWithValue("?", Value)
        Next
        Conn.Open()
        cmd.ExecuteNonQuery()
        Conn.Close()
        ' The box list changes only after ExecuteNonQuery has returned. An exception from the
        ' command leaves the list as it was.
        If Keep And Not Combo.Items.Contains(Phrase) Then Combo.Items.Add(Phrase)
        If Not Keep Then Combo.Items.Remove(Phrase)
    End Sub

    Private Sub ButtonBillFor_Click(sender As Object, e As EventArgs) Handles ButtonBillFor.Click
        ' The + buttons keep the text typed in the text box. The - buttons drop the text of the
        ' combo box, which is the phrase picked.
        KeepPhrase(ComboBoxBillFor, "BillFor", TextBoxBillFor.Text, True)
    End Sub

    Private Sub ButtonRemoveBillFor_Click(sender As Object, e As EventArgs) Handles ButtonRemoveBillFor.Click
        KeepPhrase(ComboBoxBillFor, "BillFor", ComboBoxBillFor.Text, False)
    End Sub

    Private Sub ButtonBudgetBillRemarks_Click(sender As Object, e As EventArgs) Handles ButtonBudgetBillRemarks.Click
        KeepPhrase(ComboBoxRemarks, "Remarks", TextBoxRemarks.Text, True)
    End Sub

    Private Sub ButtonRemoveBudgetBillRemarks_Click(sender As Object, e As EventArgs) Handles ButtonRemoveBudgetBillRemarks.Click
        KeepPhrase(ComboBoxRemarks, "Remarks", ComboBoxRemarks.Text, False)
    End Sub

    Private Sub ButtonBudgetBillRemarks2_Click(sender As Object, e As EventArgs) Handles ButtonBudgetBillRemarks2.Click
        KeepPhrase(ComboBoxRemarks2, "Remarks2", TextBoxRemarks2.Text, True)
    End Sub

    Private Sub ButtonRemoveBudgetBillRemarks2_Click(sender As Object, e As EventArgs) Handles ButtonRemoveBudgetBillRemarks2.Click
        KeepPhrase(ComboBoxRemarks2, "Remarks2", ComboBoxRemarks2.Text, False)
    End Sub

    ''' <summary>The phrase picked goes to the bill; its "#" stands for the financial year.</summary>
    Private Sub ComboBoxBillFor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxBillFor.SelectedIndexChanged
        ' Every "#" is replaced with the year shown when the phrase is picked. For example, "Bill
        ' for #" with "2025-2026" gives "Bill for 2025-2026". A later change of date does not
        ' rewrite this text.
        TextBoxBillFor.Text = ComboBoxBillFor.Text.Replace("#", TextBoxFinancialYear.Text)
    End Sub

    Private Sub ComboBoxRemarks_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxRemarks.SelectedIndexChanged
        TextBoxRemarks.Text = ComboBoxRemarks.Text
    End Sub

    Private Sub ComboBoxRemarks2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxRemarks2.SelectedIndexChanged
        TextBoxRemarks2.Text = ComboBoxRemarks2.Text
    End Sub

    ''' <summary>The financial year (July to June) of the date picked, e.g. 2025-2026.</summary>
    Private Sub DateTimePickerFianancialYear_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerFianancialYear.ValueChanged
        ' Months before July belong to the year that began the previous July. March 2026 (month 3
        ' < 7) gives FirstYear 2025 and "2025-2026". July 2025 also gives 2025, and June 2025
        ' gives "2024-2025". This handler does not reload the bill list.
        Dim FirstYear As Integer = DateTimePickerFianancialYear.Value.Year - If(DateTimePickerFianancialYear.Value.Month < 7, 1, 0)
        TextBoxFinancialYear.Text = FirstYear & "-" & (FirstYear + 1)
    End Sub

    ''' <summary>The supplier picked gives the bill its code.</summary>
    Private Sub ComboBoxSupplier_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxSupplier.SelectedIndexChanged
        ' The code is found through a parameterised query on PARTY_NAME, using the name shown in
        ' the box.
        TextBoxSupplierID.Text = GetSingleData("PARTY", "PARTY_CODE", "select PARTY_CODE from PARTY where PARTY_NAME=?", ComboBoxSupplier.Text)
    End Sub
#End Region

#Region "Deductions"
    ''' <summary>The accounts of the deduction head picked are listed, to be given their amounts.</summary>
    Private Sub ComboBoxDeductionHeads_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxDeductionHeads.SelectedIndexChanged
        ' The blank head added by the load query stops here, leaving the accounts grid as it was.
        If ComboBoxDeductionHeads.Text = "" Then Exit Sub
        cmd = New OleDbCommand("select Head, FinancialCode, AccountName, AccountNameDisplay from BudgetAccounts where HeadType='Deduction' and Head=?", Conn)
        cmd.Parameters.AddWithValue("@Head", ComboBoxDeductionHeads.Text)
        da.SelectCommand = cmd
        If ds.Tables("BudgetDeductionAccounts") IsNot Nothing Then ds.Tables("BudgetDeductionAccounts").Clear()
        da.Fill(ds, "BudgetDeductionAccounts")
        ' The grid is emptied on each head change, so amounts typed but not yet added are lost.
        ' Cells are added by position (account name, financial code, display name), and the amount
        ' cell is left for the user.
        DataGridViewDeductionAccounts.Rows.Clear()
        For Each row As DataRow In ds.Tables("BudgetDeductionAccounts").Rows
            DataGridViewDeductionAccounts.Rows.Add(row("AccountName"), row("FinancialCode"), row("AccountNameDisplay"))
        Next
    End Sub

    ''' <summary>The accounts given an amount join the deductions; an account already deducted is not added again.</summary>
    Private Sub ButtonAddDeduction_Click(sender As Object, e As EventArgs) Handles ButtonAddDeduction.Click
        ' EndEdit commits the cell still being typed, so its amount is read in the loop.
        DataGridViewDeductionAccounts.EndEdit()
        For Each row As DataGridViewRow In DataGridViewDeductionAccounts.Rows
            ' Val reads empty or non-numeric text as 0, so such rows are skipped, as are negative
            ' amounts. Val reads only the leading number, so "150abc" counts as 150.
            If Val(row.Cells("dgvDeductionAmount").Value & "") <= 0 Then Continue For
            ' Duplicates are matched by financial code alone, across all heads. Adding an account
            ' again keeps its first amount rather than updating it.
            If DataGridViewDeductions.Rows.Cast(Of DataGridViewRow).Any(Function(r) r.Cells("DeductionFinancialCode").Value & "" = row.Cells("dgvDeductionFinancialCode").Value & "") Then Continue For
            ' Each added row takes the head shown in the combo when it is added. Values go in by
            ' position: head, code, name, display name, amount.
            DataGridViewDeductions.Rows.Add(ComboBoxDeductionHeads.Text, row.Cells("dgvDeductionFinancialCode").Value, row.Cells("dgvDeductionAccountName").Value, row.Cells("dgvDeductionAccountNameDisplay").Value, Val(row.Cells("dgvDeductionAmount").Value & ""))
        Next
        ComputeDeductions()
    End Sub

    Private Sub DataGridViewDeductions_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewDeductions.CellContentClick
        ' Committing on content click makes CellValueChanged fire at once, instead of when the
        ' cell loses focus.
        DataGridViewDeductions.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    Private Sub DataGridViewDeductions_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewDeductions.CellValueChanged
        ' RowIndex is -1 for the header row, which holds no amount.
        If e.RowIndex >= 0 Then ComputeDeductions()
    End Sub

    Private Sub DataGridViewDeductions_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles DataGridViewDeductions.RowsRemoved
        ComputeDeductions()
    End Sub

    ''' <summary>The net bill: the bill less all deductions.</summary>
    Private Sub ComputeDeductions()
        ' The grid's blank new-row placeholder is left out of the total.
        Dim Lines = DataGridViewDeductions.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow)
        ' A bill of 10000 with deductions of 500 and 250 gives 9250. An empty bill amount reads as
        ' 0, so the net can come out negative.
        TextBoxNetAmount.Text = Val(TextBoxBillAmount.Text) - Lines.Sum(Function(r) Val(r.Cells("DeductionAmount").Value & ""))
    End Sub
#End Region

#Region "Save, load, void, print"
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Val turns empty, zero, negative or non-numeric amounts into 0 or less, and all of these
        ' are rejected.
        If Val(TextBoxBillAmount.Text) <= 0 Then
            MessageBox.Show("Provide Bill Amount", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            TextBoxBillAmount.Focus()
            Exit Sub
        End If
        If MessageBox.Show("Do you want to save the bill?", belnelor, MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        ' Recomputing here makes the stored NetAmount match the bill amount and deductions at the
        ' moment of saving.
        ComputeDeductions()
        ' The next number is the largest BillNo, read as a number across all financial years, plus
        ' one. With bills 1 to 41 this gives 42; with no bills, coalesce gives 0 + 1 = 1.
        Dim BillNo As String = GetSingleData("BudgetBill", "BillNo", "select coalesce(max(cast(BillNo as int)),0)+1 as BillNo from BudgetBill")
        ' BillStatus is written as 1 here, while ButtonVoid_Click sets it to 0. EntryOn comes from
        ' the server's getdate().
        cmd = New OleDbCommand("Insert into BudgetBill (BillNo, BillDate, BudgetBillReceiveNo, SupplierID, SupplierName, InvoiceNo, ReferenceNo, Particulars, BillAmount, NetAmount, Remarks, Remarks2, FinancialYear, TokenNo, TokenDate, VoucherNo, VoucherDate, TINNo, BINNo, BillFor, BillRefNo, ProcessPaidReward, LastBill, LastBillBalance, ExcessAllocation, ExcessAllocationLetterNo, ReducedAllocation, ReducedAllocationLetterNo, BillStatus, EntryBy, EntryOn) values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,1,?,getdate())", Conn)
        ' The values fill the placeholders strictly by position, so this array must follow the
        ' column list order. Dates are passed as text of the date part only.
        For Each Value As Object In New Object() {BillNo, CStr(DateTimePickerBillDate.Value.Date), TextBoxBudgetBillReceiveNo.Text, TextBoxSupplierID.Text, ComboBoxSupplier.Text, TextBoxInvoiceNo.Text, TextBoxReferenceNo.Text, TextBoxParticulars.Text, Val(TextBoxBillAmount.Text), Val(TextBoxNetAmount.Text), TextBoxRemarks.Text, TextBoxRemarks2.Text,
                TextBoxFinancialYear.Text, TextBoxTokenNo.Text, CStr(DateTimePickerTokenDate.Value.Date), TextBoxVoucherNo.Text, CStr(DateTimePickerVoucherDate.Value.Date), TextBoxTINNo.Text, TextBoxBINNo.Text, TextBoxBillFor.Text, TextBoxBillRefNo.Text,
                Val(TextBoxProcessPaidReward.Text), Val(TextBoxLastBill.Text), Val(TextBoxLastBillBalance.Text), Val(TextBoxExcessAllocation.Text), TextBoxExcessAllocationLetterNo.Text, Val(TextBoxReducedAllocation.Text), TextBoxReducedAllocationLetterNo.Text, UserName}
            cmd.Parameters.AddWithValue("?", Value)
        Next
        Conn.Open()
        ' The bill row goes in first, then its deductions, all on the connection opened just
        ' above. On any exception, the message is shown and the method stops before TextBoxBillNo
        ' is set.
        Try
            cmd.ExecuteNonQuery()
            For Each row As DataGridViewRow In DataGridViewDeductions.Rows
                If row.IsNewRow Then Continue For
                ' A new command is made for each deduction row, so each insert gets only its own
                ' six positional parameters.
                cmd = New OleDbCommand("Insert into BudgetBillDeductions (BillNo, DeductionHead, DeductionFinancialCode, DeductionAccountName, DeductionAccountNameDisplay, DeductionAmount) values (?,?,?,?,?,?)", Conn)
                ' Appending "" turns empty cells into empty strings, and Val turns a missing
                ' amount into 0.
                For Each Value As Object In New Object() {BillNo, row.Cells("DeductionHead").Value & "", row.Cells("DeductionFinancialCode").Value & "", row.Cells("DeductionAccountName").Value & "", row.Cells("DeductionAccountNameDisplay").Value & "", Val(row.Cells("DeductionAmount").Value & "")}
                    cmd.Parameters.AddWithValue("?", Value)
                Next
                cmd.ExecuteNonQuery()
            Next
        Catch ex As Exception
            Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
            Exit Sub
        End Try
        Conn.Close()
        ' Setting TextBoxBillNo fires TextBoxBillNo_TextChanged whenever the text changes. That
        ' reloads the saved bill and its deductions from the database and draws its bar code.
        TextBoxBillNo.Text = BillNo
        ' The list is reloaded for the year in TextBoxFinancialYear, so it shows the new bill.
        ShowBills()
        MessageBox.Show("Record saved properly.", belnelor)
    End Sub

    ''' <summary>The bills of the financial year in the list.</summary>
    Private Sub ShowBills()
        ' Casting orders bills by number rather than by text, so "10" follows "9" instead of "1".
        cmd = New OleDbCommand("select * from BudgetBill where FinancialYear=? order by cast(BillNo as int)", Conn)
        cmd.Parameters.AddWithValue("@FinancialYear", TextBoxFinancialYear.Text)
        da.SelectCommand = cmd
        If ds.Tables("BudgetBills") IsNot Nothing Then ds.Tables("BudgetBills").Clear()
        da.Fill(ds, "BudgetBills")
        DataGridView1.Rows.Clear()
        For Each row As DataRow In ds.Tables("BudgetBills").Rows
            Dim i As Integer = DataGridView1.Rows.Add()
            For Each Column As DataGridViewColumn In DataGridView1.Columns
                ' Each grid column whose name matches a field of BudgetBill gets that field's
                ' value. dgvBillAmount1 is the one column mapped to a different name, BillAmount.
                ' Columns with no matching field stay empty.
                Dim Field As String = If(Column.Name = "dgvBillAmount1", "BillAmount", Column.Name)
                If ds.Tables("BudgetBills").Columns.Contains(Field) Then DataGridView1.Item(Column.Name, i).Value = row(Field)
            Next
            ' BillStatus is set after the loop and overrides whatever it copied: True for status
            ' 1, False for 0 (voided) or empty.
            DataGridView1.Item("BillStatus", i).Value = Val(row("BillStatus") & "") = 1
        Next
    End Sub

    ''' <summary>The saved bill of the number typed is shown with its deductions.</summary>
    Private Sub TextBoxBillNo_TextChanged(sender As Object, e As EventArgs) Handles TextBoxBillNo.TextChanged
        ' The bar code is drawn on every change of the text, before the lookup, even for a number
        ' with no bill.
        DrawBarCode(TextBoxBillNo.Text, PictureBoxBillNumber, 1, 18)
        cmd = New OleDbCommand("select * from BudgetBill where BillNo=?", Conn)
        cmd.Parameters.AddWithValue("@BillNo", Trim(TextBoxBillNo.Text))
        da.SelectCommand = cmd
        If ds.Tables("BudgetBill") IsNot Nothing Then ds.Tables("BudgetBill").Clear()
        da.Fill(ds, "BudgetBill")
        ' An unknown number exits here and leaves the previously shown bill's values in place.
        If ds.Tables("BudgetBill").Rows.Count = 0 Then Exit Sub
        With ds.Tables("BudgetBill").Rows(0)
            ' Only these fields are loaded back from the saved row; the other fields keep what
            ' they showed.
            If IsDate(.Item("BillDate")) Then DateTimePickerBillDate.Value = CDate(.Item("BillDate"))
            TextBoxBillAmount.Text = .Item("BillAmount") & ""
            TextBoxBillFor.Text = .Item("BillFor") & ""
            TextBoxRemarks.Text = .Item("Remarks") & ""
            TextBoxRemarks2.Text = .Item("Remarks2") & ""
            ' Changing TextBoxFinancialYear here does not reload the bill list.
            TextBoxFinancialYear.Text = .Item("FinancialYear") & ""
            ' UpdateFor holds the reason that ButtonVoid_Click stores when a bill is voided.
            TextBoxVoidFor.Text = .Item("UpdateFor") & ""
        End With
        cmd = New OleDbCommand("select DeductionHead, DeductionFinancialCode, DeductionAccountName, DeductionAccountNameDisplay, DeductionAmount from BudgetBillDeductions where BillNo=?", Conn)
        cmd.Parameters.AddWithValue("@BillNo", Trim(TextBoxBillNo.Text))
        da.SelectCommand = cmd
        If ds.Tables("BudgetBillDeductions") IsNot Nothing Then ds.Tables("BudgetBillDeductions").Clear()
        da.Fill(ds, "BudgetBillDeductions")
        DataGridViewDeductions.Rows.Clear()
        For Each row As DataRow In ds.Tables("BudgetBillDeductions").Rows
            ' ItemArray follows the select's column order: head, code, name, display name, amount.
            ' This must match the deduction grid's columns, the same order
            ' ButtonAddDeduction_Click uses.
            DataGridViewDeductions.Rows.Add(row.ItemArray)
        Next
        ' The net shown is recomputed from the loaded bill amount and deductions, not read from
        ' the stored NetAmount.
        ComputeDeductions()
    End Sub

    Private Sub ButtonVoid_Click(sender As Object, e As EventArgs) Handles ButtonVoid.Click
        ' A blank number is rejected, as is any number for which NoRecordExists, given the table,
        ' field and number, returns True.
        If Trim(TextBoxBillNo.Text) = "" OrElse NoRecordExists("BudgetBill", "BillNo", Trim(TextBoxBillNo.Text), "", "") Then
            MessageBox.Show("Provide Bill No.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If Trim(TextBoxVoidFor.Text) = "" Then
            MessageBox.Show("Provide Void For", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            TextBoxVoidFor.Focus()
            Exit Sub
        End If
        If MessageBox.Show("Do you want to void the bill?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then Exit Sub
        ' Voiding keeps the bill and its deductions. It only sets BillStatus to 0 and records the
        ' reason, the user and the server time; voiding again overwrites the reason.
        cmd = New OleDbCommand("Update BudgetBill set BillStatus=0, UpdateFor=?, UpdateBy=?, UpdateOn=getdate() where BillNo=?", Conn)
        For Each Value As Object In New Object() {TextBoxVoidFor.Text, UserName, Trim(TextBoxBillNo.Text)}
            cmd.Parameters.AddWithValue("?", Value)
        Next
        Conn.Open()
        cmd.ExecuteNonQuery()
        Conn.Close()
        ' The list is reloaded so this bill's BillStatus cell shows False.
        ShowBills()
        MessageBox.Show("Bill voided.", belnelor)
    End Sub

    ''' <summary>The expense bill (page 1 or 2) of the bill shown, with its deductions.</summary>
    Private Sub ButtonExpenseBill_Click(sender As Object, e As EventArgs) Handles ButtonExpenseBill.Click
        ' The left join gives one row per deduction, each repeating the bill's columns. A bill
        ' with no deductions still gives one row, with empty deduction fields.
        cmd = New OleDbCommand("select b.*, d.DeductionHead, d.DeductionFinancialCode, d.DeductionAccountName, d.DeductionAccountNameDisplay, d.DeductionAmount from BudgetBill b left join BudgetBillDeductions d on d.BillNo=b.BillNo where b.BillNo=?", Conn)
        cmd.Parameters.AddWithValue("@BillNo", Trim(TextBoxBillNo.Text))
        da.SelectCommand = cmd
        If ds.Tables("BudgetExpenseBill") IsNot Nothing Then ds.Tables("BudgetExpenseBill").Clear()
        da.Fill(ds, "BudgetExpenseBill")
        ' Because of the left join, zero rows means no bill has this number.
        If ds.Tables("BudgetExpenseBill").Rows.Count = 0 Then
            MessageBox.Show("There is no record", belnelor)
            Exit Sub
        End If
        Try
            Dim RPT As CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The Page 2 radio button picks the second report class; otherwise the first is used.
            If RadioButtonPage2.Checked Then RPT = New CrystalReportBudgetExpenseBill2 Else RPT = New CrystalReportBudgetExpenseBill
            RPT.SetDataSource(ds.Tables("BudgetExpenseBill"))
            ' The amount in words uses the net amount in the text box, not the stored one, floored
            ' to whole units. For 9250.75, only 9250 is passed to NumberToWords, and " Only" is
            ' appended.
            RPT.SetParameterValue("InWord", NumberToWords(CLng(Math.Floor(Val(TextBoxNetAmount.Text)))) & " Only")
            RPT.SetParameterValue("Company", companyTitle)
            Dim Report As New Report
            Report.CrystalReportViewer1.ReportSource = RPT
            Report.WindowState = FormWindowState.Maximized
            ' The viewer opens maximised as a child of this form's MDI parent.
            Report.MdiParent = Me.MdiParent
            Report.Show()
        Catch ex As Exception
            ' Errors from building or showing the report are caught here and shown as a message.
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
#End Region
End Class
