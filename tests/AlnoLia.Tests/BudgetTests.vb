Imports System.Reflection
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>Budget expense bill (BudgetBillGenerate): phrases kept, deductions by head, the bill saved, printed and voided.</summary>
Public Class BudgetTests
    ''' <summary>
    ''' Reads a control by name through reflection, including private ones, and casts it to T.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    ''' <summary>
    ''' Goes through a whole bill: stored phrases, the financial year, deductions by head, then
    ''' saving, printing and voiding with a reason.
    ''' </summary>
    <Fact>
    Public Sub ABillIsWrittenWithDeductionsSavedPrintedAndVoided()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into BudgetAccounts (HeadType, Head, FinancialCode, AccountName, AccountNameDisplay) values ('Deduction', 'Income Tax', '3311', 'Income Tax', 'Income Tax'), ('Deduction', 'VAT', '3312', 'VAT', 'VAT')")
        TestDatabase.Scalar("insert into PARTY (PARTY_CODE, PARTY_NAME) values ('S7', 'Clean Care Ltd')")
        ' Opened as mainHRMIS's Bill Generate does, without the main window.
        Using prompts As New Prompts(DialogResult.Yes), form As New BudgetBillGenerate
            form.Show()
            Part(Of DateTimePicker)(form, "DateTimePickerFianancialYear").Value = New Date(2026, 3, 1)
            ' A date early in the calendar year falls in the financial year that began the year
            ' before.
            Assert.Equal("2025-2026", Part(Of TextBox)(form, "TextBoxFinancialYear").Text)
            ' A bill-for phrase is kept, the given one dropped; picked, its # becomes the year.
            Dim billFor As ComboBox = Part(Of ComboBox)(form, "ComboBoxBillFor")
            Part(Of TextBox)(form, "TextBoxBillFor").Text = "Cleaning of the wards # bill"
            Part(Of Button)(form, "ButtonBillFor").PerformClick()
            billFor.SelectedIndex = 1
            Part(Of Button)(form, "ButtonRemoveBillFor").PerformClick()
            Assert.Equal({"", "Cleaning of the wards # bill"}, billFor.Items.Cast(Of String).ToArray())
            Assert.Equal(1L, TestDatabase.Scalar("select count(*) from BudgetBillPhrases where PhraseFor = 'BillFor'"))
            billFor.SelectedIndex = 1
            ' Picking the stored phrase fills the text box with "#" replaced by the financial-year
            ' text.
            Assert.Equal("Cleaning of the wards 2025-2026 bill", Part(Of TextBox)(form, "TextBoxBillFor").Text)
            Part(Of TextBox)(form, "TextBoxRemarks").Text = "Paid by cheque"
            Part(Of Button)(form, "ButtonBudgetBillRemarks").PerformClick()
            ' In the remarks list the saved phrase is at index 0, while the bill-for list begins
            ' with an empty item.
            Part(Of ComboBox)(form, "ComboBoxRemarks").SelectedIndex = 0
            Assert.Equal("Paid by cheque", Part(Of TextBox)(form, "TextBoxRemarks").Text)

            ' The accounts of each head picked are given amounts and added (an account once only); a line removed is no longer deducted.
            Part(Of TextBox)(form, "TextBoxBillAmount").Text = "50000"
            ' This grid lists the accounts of the head currently picked; row 0 gets the amount
            ' before the head is added.
            Dim accounts As DataGridView = Part(Of DataGridView)(form, "DataGridViewDeductionAccounts")
            For Each deduction In {("Income Tax", "2500"), ("VAT", "3750")}
                Part(Of ComboBox)(form, "ComboBoxDeductionHeads").Text = deduction.Item1
                accounts("dgvDeductionAmount", 0).Value = deduction.Item2
                Part(Of Button)(form, "ButtonAddDeduction").PerformClick()
            Next
            ' Adding again with the same head picked adds nothing, so the net stays 50000 − 2500 −
            ' 3750 = 43750.
            Part(Of Button)(form, "ButtonAddDeduction").PerformClick()
            Assert.Equal("43750", Part(Of TextBox)(form, "TextBoxNetAmount").Text)
            ' Removing the VAT line brings the net back up to 50000 − 2500 = 47500.
            Part(Of DataGridView)(form, "DataGridViewDeductions").Rows.RemoveAt(1)
            Assert.Equal("47500", Part(Of TextBox)(form, "TextBoxNetAmount").Text)
            ' The removed head can be added again, bringing the net back to 43750.
            Part(Of Button)(form, "ButtonAddDeduction").PerformClick()
            Assert.Equal("43750", Part(Of TextBox)(form, "TextBoxNetAmount").Text)
            Part(Of ComboBox)(form, "ComboBoxSupplier").SelectedIndex = 0
            ' Picking the supplier fills in its code from the PARTY table.
            Assert.Equal("S7", Part(Of TextBox)(form, "TextBoxSupplierID").Text)
            Part(Of Button)(form, "btnSave").PerformClick()
            ' The first bill is numbered 1 and saved with status 1; its bill-for text already has
            ' the year in place of "#".
            Assert.Equal("1 50000 43750 S7 Clean Care Ltd Cleaning of the wards 2025-2026 bill 1", TestDatabase.Scalar("select BillNo || ' ' || BillAmount || ' ' || NetAmount || ' ' || SupplierID || ' ' || SupplierName || ' ' || BillFor || ' ' || BillStatus from BudgetBill"))
            ' Deductions are sorted by financial code so that their order in the check does not
            ' depend on insert order.
            Assert.Equal("Income Tax 3311 2500, VAT 3312 3750", TestDatabase.Scalar("select group_concat(DeductionHead || ' ' || DeductionFinancialCode || ' ' || DeductionAmount, ', ') from (select * from BudgetBillDeductions where BillNo = '1' order by DeductionFinancialCode)"))

            Part(Of Button)(form, "ButtonExpenseBill").PerformClick()
            Dim shown As Report = Application.OpenForms.OfType(Of Report)().Last()
            Dim bill As ReportDocument = DirectCast(Part(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)(shown, "CrystalReportViewer1").ReportSource, ReportDocument)
            ' The viewer's source is read before the window is closed; only the report document is
            ' checked after that.
            shown.Close()
            Assert.IsType(Of CrystalReportBudgetExpenseBill)(bill)
            ' The report has one row per deduction, each repeating the bill's net amount and
            ' supplier; rows are sorted before comparing.
            Assert.Equal({"43750 Clean Care Ltd Income Tax 2500", "43750 Clean Care Ltd VAT 3750"}, bill.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r("NetAmount") & " " & r("SupplierName") & " " & r("DeductionHead") & " " & r("DeductionAmount")).OrderBy(Function(x) x).ToArray())

            ' Voiding without a reason only shows "Provide Void For"; the second click, after a
            ' reason is given, does the void.
            Part(Of Button)(form, "ButtonVoid").PerformClick()
            Part(Of TextBox)(form, "TextBoxVoidFor").Text = "Amount typed wrong"
            Part(Of Button)(form, "ButtonVoid").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Do you want to save the bill?", "Record saved properly.", "Provide Void For", "Do you want to void the bill?", "Bill voided."}, prompts.Messages.ToArray())
            ' The list grid shows the voided bill with BillStatus False.
            Assert.Equal(False, Part(Of DataGridView)(form, "DataGridView1")("BillStatus", 0).Value)
        End Using
        ' The void stores status 0, the reason given and the user who made the change.
        Assert.Equal("0 Amount typed wrong admin", TestDatabase.Scalar("select BillStatus || ' ' || UpdateFor || ' ' || UpdateBy from BudgetBill"))
    End Sub

    ''' <summary>
    ''' Saving needs a bill amount, and voiding or printing needs a saved bill.
    ''' </summary>
    <Fact>
    Public Sub ABillNeedsAnAmountAndOnlyASavedBillIsVoided()
        TestDatabase.Fresh()
        Using prompts As New Prompts(DialogResult.Yes), form As New BudgetBillGenerate
            form.Show()
            ' Saving an empty form stops at the amount check, so nothing is written.
            Part(Of Button)(form, "btnSave").PerformClick()
            Part(Of TextBox)(form, "TextBoxBillNo").Text = "9"
            ' A typed number that was never saved is not accepted: voiding asks for a bill number,
            ' and printing then reports no record.
            Part(Of Button)(form, "ButtonVoid").PerformClick()
            Part(Of Button)(form, "ButtonExpenseBill").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Provide Bill Amount", "Provide Bill No.", "There is no record"}, prompts.Messages.ToArray())
        End Using
        ' None of the three refused actions wrote a bill.
        Assert.Equal(0L, TestDatabase.Scalar("select count(*) from BudgetBill"))
    End Sub
End Class
