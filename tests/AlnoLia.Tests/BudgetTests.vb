Imports System.Reflection
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>Budget expense bill (BudgetBillGenerate): phrases kept, deductions by head, the bill saved, printed and voided.</summary>
Public Class BudgetTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub ABillIsWrittenWithDeductionsSavedPrintedAndVoided()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into BudgetAccounts (HeadType, Head, FinancialCode, AccountName, AccountNameDisplay) values ('Deduction', 'VAT & Tax', '3311', 'Income Tax', 'Income Tax'), ('Deduction', 'VAT & Tax', '3312', 'VAT', 'VAT')")
        ' Opened as mainHRMIS's Bill Generate does, without the main window.
        Using prompts As New Prompts(DialogResult.Yes), form As New BudgetBillGenerate
            form.Show()
            Part(Of DateTimePicker)(form, "DateTimePickerFianancialYear").Value = New Date(2026, 3, 1)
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
            Assert.Equal("Cleaning of the wards 2025-2026 bill", Part(Of TextBox)(form, "TextBoxBillFor").Text)
            Part(Of TextBox)(form, "TextBoxRemarks").Text = "Paid by cheque"
            Part(Of Button)(form, "ButtonBudgetBillRemarks").PerformClick()
            Part(Of ComboBox)(form, "ComboBoxRemarks").SelectedIndex = 0
            Assert.Equal("Paid by cheque", Part(Of TextBox)(form, "TextBoxRemarks").Text)

            ' Deductions of the head picked; a line removed is no longer deducted.
            Part(Of TextBox)(form, "TextBoxBillAmount").Text = "100000"
            Part(Of ComboBox)(form, "ComboBoxDeductionHeads").Text = "VAT & Tax"
            Dim deductions As DataGridView = Part(Of DataGridView)(form, "DataGridViewDeductions")
            deductions("DeductionAmount", 0).Value = "5000"
            deductions("DeductionAmount", 1).Value = "7500"
            Assert.Equal("87500", Part(Of TextBox)(form, "TextBoxNetAmount").Text)
            deductions.Rows.RemoveAt(1)
            Assert.Equal("95000", Part(Of TextBox)(form, "TextBoxNetAmount").Text)
            Part(Of Button)(form, "btnSave").PerformClick()
            Assert.Equal("1 100000 95000 Cleaning of the wards 2025-2026 bill 1 Income Tax 5000", TestDatabase.Scalar("select b.BillNo || ' ' || BillAmount || ' ' || NetAmount || ' ' || BillFor || ' ' || BillStatus || ' ' || DeductionAccountName || ' ' || DeductionAmount from BudgetBill b join BudgetBillDeductions d on d.BillNo = b.BillNo"))

            Part(Of Button)(form, "ButtonExpenseBill").PerformClick()
            Dim shown As Report = Application.OpenForms.OfType(Of Report)().Last()
            Dim bill As ReportDocument = DirectCast(Part(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)(shown, "CrystalReportViewer1").ReportSource, ReportDocument)
            shown.Close()
            Assert.IsType(Of CrystalReportBudgetExpenseBill)(bill)
            Assert.Equal("95000 VAT & Tax", bill.Tables(0).Rows(0)("NetAmount") & " " & bill.Tables(0).Rows(0)("DeductionHead"))

            Part(Of Button)(form, "ButtonVoid").PerformClick()
            Part(Of TextBox)(form, "TextBoxVoidFor").Text = "Amount typed wrong"
            Part(Of Button)(form, "ButtonVoid").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Do you want to save the bill?", "Record saved properly.", "Provide Void For", "Do you want to void the bill?", "Bill voided."}, prompts.Messages.ToArray())
            Assert.Equal(False, Part(Of DataGridView)(form, "DataGridView1")("BillStatus", 0).Value)
        End Using
        Assert.Equal("0 Amount typed wrong admin", TestDatabase.Scalar("select BillStatus || ' ' || UpdateFor || ' ' || UpdateBy from BudgetBill"))
    End Sub

    <Fact>
    Public Sub ABillNeedsAnAmountAndOnlyASavedBillIsVoided()
        TestDatabase.Fresh()
        Using prompts As New Prompts(DialogResult.Yes), form As New BudgetBillGenerate
            form.Show()
            Part(Of Button)(form, "btnSave").PerformClick()
            Part(Of TextBox)(form, "TextBoxBillNo").Text = "9"
            Part(Of Button)(form, "ButtonVoid").PerformClick()
            Part(Of Button)(form, "ButtonExpenseBill").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Provide Bill Amount", "Provide Bill No.", "There is no record"}, prompts.Messages.ToArray())
        End Using
        Assert.Equal(0L, TestDatabase.Scalar("select count(*) from BudgetBill"))
    End Sub
End Class
