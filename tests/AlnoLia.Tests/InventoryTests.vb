Imports System.Reflection

''' <summary>The inventory masters and stock forms: product master and its barcode labels, stock reports.</summary>
Public Class InventoryTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    Private Shared Sub Run(ByVal form As Object, ByVal name As String, ParamArray args() As Object)
        form.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(form, args)
    End Sub

    <Fact>
    Public Sub AProductIsSavedWithItsListsAndDiscountReloadedAndLabelled()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into PRODUCT_UNIT (CODE, NAME) values ('101', 'Box'); insert into PRODUCT_CATEGORY (CODE, NAME) values ('101', 'Beverage'); insert into PRODUCT_BRAND (CODE, NAME) values ('101', 'Ispahani'); insert into PARTY (PARTY_CODE, PARTY_NAME, PARTY_ACTIVE) values ('S01', 'Tea Traders', 1)")
        Using prompts As New Prompts(DialogResult.Yes), form As New Product
            form.Show()
            Part(Of TextBox)(form, "txtProductCode").Text = "P100"
            Part(Of TextBox)(form, "TextBoxProductName").Text = "Black Tea"
            Part(Of TextBox)(form, "TextBoxProductNameDisplay").Text = "Black Tea 200g"
            Part(Of ComboBox)(form, "cboSalesUnit").Text = "Box"
            Part(Of ComboBox)(form, "cboCategory").Text = "Beverage"
            Part(Of ComboBox)(form, "ComboBoxBrand").Text = "Ispahani"
            Part(Of ComboBox)(form, "ComboBoxSupplier").Text = "Tea Traders"
            ' A brand the list lacks is added to it when the box is left.
            Part(Of ComboBox)(form, "ComboBoxGroup").Text = "Tea"
            Run(form, "ComboBoxGroup_LostFocus", Part(Of ComboBox)(form, "ComboBoxGroup"), EventArgs.Empty)
            Part(Of TextBox)(form, "TextBoxUnitCost").Text = "80"
            Part(Of TextBox)(form, "TextBoxVAT").Text = "0"
            Part(Of TextBox)(form, "TextBoxReorderLevel").Text = "5"
            Part(Of TextBox)(form, "TextBoxMealSaving").Text = "0"
            Run(form, "LabelSalesPrice_Click", form, EventArgs.Empty)
            Part(Of TextBox)(form, "TextBoxSalesPrice").Text = "90"
            Run(form, "LabelDiscount_Click", form, EventArgs.Empty)
            Part(Of TextBox)(form, "TextBoxDiscountPercent").Text = "10"
            Assert.Equal("10.00", Part(Of TextBox)(form, "TextBoxDiscountAmount").Text)
            Part(Of DateTimePicker)(form, "DateTimePickerExpiryDate").Value = New Date(2028, 6, 30)
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"New list value, Do you want to save this?", "Record saved properly."}, prompts.Messages.ToArray())
            Dim list As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            Assert.Equal("Black Tea Tea Ispahani", list("PRODUCT_NAME", 0).Value & " " & list("PRODUCT_GROUP", 0).Value & " " & list("PRODUCT_BRAND", 0).Value)
            Assert.Equal("Tea Traders", Part(Of ComboBox)(form, "ComboBoxSupplier").Text)
            Assert.Equal(New Date(2028, 6, 30), Part(Of DateTimePicker)(form, "DateTimePickerExpiryDate").Value.Date)

            ' Three labels of the product go to the barcode report.
            list("PrintQty", 0).Value = 3
            Part(Of PictureBox)(form, "PictureBoxLogo").Image = New Bitmap(20, 10)
            For Each box In {"ComboBoxFontSize", "ComboBoxWeidth", "ComboBoxColumns", "ComboBoxX", "ComboBoxY", "ComboBoxLogoHeight"}
                Part(Of ComboBox)(form, box).Text = New Dictionary(Of String, String) From {{"ComboBoxFontSize", "10"}, {"ComboBoxWeidth", "120"}, {"ComboBoxColumns", "2"}, {"ComboBoxX", "5"}, {"ComboBoxY", "2"}, {"ComboBoxLogoHeight", "10"}}(box)
            Next
            Part(Of Button)(form, "ButtonBarcodePrint").PerformClick()
            Dim shown As Report = Application.OpenForms.OfType(Of Report)().Single()
            Dim labels As DataTable = DirectCast(Part(Of Object)(shown, "CrystalReportViewer1").ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument).Tables.Single()
            shown.Close()
            Assert.Equal(2, labels.Rows.Count)
        End Using
        Assert.Equal("Black Tea Box Beverage Ispahani Tea Traders Tea 80 90 10 10 admin", TestDatabase.Scalar("select PRODUCT_NAME || ' ' || PRODUCT_SALES_UNIT || ' ' || PRODUCT_CATEGORY || ' ' || PRODUCT_BRAND || ' ' || PRODUCT_SUPPLIER || ' ' || PRODUCT_GROUP || ' ' || PRODUCT_UNIT_COST || ' ' || PRODUCT_SALES_PRICE || ' ' || PRODUCT_DISCOUNT_AMOUNT || ' ' || PRODUCT_DISCOUNT_PERCENT || ' ' || PRODUCT_ENTRY_BY from PRODUCT where PRODUCT_CODE = 'P100'"))
        Assert.Equal("Tea", TestDatabase.Scalar("select NAME from PRODUCT_GROUP where CODE = '101'"))
    End Sub
End Class
