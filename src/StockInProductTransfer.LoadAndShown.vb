Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class StockInProductTransfer
    Inherits System.Windows.Forms.Form

    ''' <summary>The receiving branch's screen: the product list, the branches stock comes from, this branch.</summary>
    Private Sub StockInProductTransfer_Load(sender As Object, e As EventArgs) Handles Me.Load
        WindowState = FormWindowState.Maximized
        TextBoxReceivedBy.Text = UserName
        DateTimePickerReceiveDate.Value = Now
        DateTimePickerReceiveTime.Value = Now
        ' The full product list is cached as RECEIVINGPRODUCT in the shared DataSet and bound to
        ' the product combo by name and code.
        da.SelectCommand = New OleDbCommand("select Product_Code, Product_Name, PRODUCT_STOCK_IN_HAND, PRODUCT_UNIT_COST, PRODUCT_SALES_PRICE, PRODUCT_VAT from product", Conn)
        If ds.Tables("RECEIVINGPRODUCT") IsNot Nothing Then ds.Tables("RECEIVINGPRODUCT").Clear()
        da.Fill(ds, "RECEIVINGPRODUCT")
        PopulateComboV2(ComboBoxProductName, ds.Tables("RECEIVINGPRODUCT"), "Product_Name", "Product_Code")
        da.SelectCommand = New OleDbCommand("select BRANCH_TITLE from Branches", Conn)
        If ds.Tables("ReceiveFromBranch") IsNot Nothing Then ds.Tables("ReceiveFromBranch").Clear()
        da.Fill(ds, "ReceiveFromBranch")
        ' Branch titles serve as both the text and the value of the source-branch combo.
        PopulateComboV2(ComboBoxReceiveFrom, ds.Tables("ReceiveFromBranch"), "BRANCH_TITLE", "BRANCH_TITLE")
        ' The receiving branch is the COMPANY_BRANCH of the first Company row.
        ComboBoxReceivingBranch.Text = GetSingleData("Company", "COMPANY_BRANCH", "select Top 1 COMPANY_BRANCH from Company")
    End Sub

    Private Sub StockInProductTransfer_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' frmshown = 1 marks that loading has finished.
        frmshown = 1
        ComboBoxReceiveFrom.Focus()
    End Sub
End Class
