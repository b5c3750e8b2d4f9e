' Product form handlers for the sales unit list, the sales price, profit and discount figures,
' grid search, stock fields, product images and the full product listing. They share form-level
' fields: SqlText, cmd, Conn, da, ds, tblName, amount and cmdresults. Each database action opens
' Conn just before it runs and closes it afterwards. CalculateSalesDiscountPrfit is the centre of
' the pricing: whichever of profit or sales price is enabled acts as the input, and the other
' figures are worked out from it.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Drawing
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class Product
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the user leaves the sales unit box. Text that is not already in the list can be
    ''' saved as a new PRODUCT_UNIT row once the user confirms. The list is then reloaded and the
    ''' typed text is put back.
    ''' </summary>
    Private Sub cboSalesUnit_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSalesUnit.LostFocus

        Dim str1 As String
        str1 = Trim(cboSalesUnit.Text)
        If str1 = "" Then
            Exit Sub
        End If
        ' FindStringExact matches the whole text without regard to case, so typed text counts as new only if
        ' no item equals it.
        If cboSalesUnit.FindStringExact(str1) < 0 Then
            If MessageBox.Show("New list value, Do you want to save this?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
            tblName = "PRODUCT_UNIT"
            ' The query returns the highest numeric code, and InsertNewValue adds one to it. For
            ' example, a highest code of 105 gives the new unit the code 106.
            InsertNewValue(tblName, "Code", "Select max(Code) Code from " & tblName & " where isnumeric(Code)<>0", str1, " ")

            SqlText = "SELECT CODE, NAME FROM " & tblName & " ORDER BY CODE"
            da.SelectCommand = New OleDbCommand(SqlText, Conn)
            ' Clearing the cached table first means the reloaded list holds each unit once, not
            ' the old rows plus the new fill.
            If (ds.Tables(tblName)) IsNot Nothing Then
                ds.Tables(tblName).Clear()
            End If
            da.Fill(ds, tblName)
            If ds.Tables(tblName).Rows.Count > 0 Then
                PopulateCombo(cboSalesUnit, ds, tblName, "NAME")
            End If
            ' The typed value is restored after repopulating so the box keeps showing the unit
            ' just added.
            cboSalesUnit.Text = str1
        End If


    End Sub

    Private Sub TextBoxSalesPrice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSalesPrice.TextChanged
        CalculateSalesDiscountPrfit()

    End Sub
    ''' <summary>
    ''' Clicking a label chooses which box is editable. CalculateSalesDiscountPrfit treats the
    ''' enabled one as the input and derives the other from it.
    ''' </summary>
    Private Sub LabelProfit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelProfit.Click
        TextBoxProfit.Enabled = True
        TextBoxSalesPrice.Enabled = False
    End Sub
    Private Sub LabelSalesPrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelSalesPrice.Click
        TextBoxProfit.Enabled = False
        TextBoxSalesPrice.Enabled = True
    End Sub
    ''' <summary>
    ''' In profit mode the price is the cost with VAT plus the profit percent. For example, a cost
    ''' of 200 and a profit of 25 give 250.00. Setting the price text raises its TextChanged and so
    ''' re-enters this method. The second pass writes the same text, which raises no further event.
    ''' </summary>
    Private Sub CalculateSalesDiscountPrfit()
        If TextBoxProfit.Enabled Then
            TextBoxSalesPrice.Text = Val(Val(LabelCostWithVat.Text) + Val(LabelCostWithVat.Text) * Val(TextBoxProfit.Text) * 0.01).ToString("N2")

        End If

        If TextBoxSalesPrice.Text = "" Then Exit Sub

        ' A non-numeric or zero price stops here, before it can be used as a divisor.
        amount = If(IsNumeric(TextBoxSalesPrice.Text), CDbl(TextBoxSalesPrice.Text), 0)
        If amount = 0 Then Exit Sub

        If TextBoxSalesPrice.Enabled Then
            ' The profit percent is price / cost * 100 - 100, with a cost of 0 treated as 1. For
            ' example, a price of 250 and a cost of 200 give 25.00.
            TextBoxProfit.Text = Val(Val(TextBoxSalesPrice.Text) / (If(Val(LabelCostWithVat.Text) = 0, 1, Val(LabelCostWithVat.Text))) * 100 - 100).ToString("N2")
        End If


        If TextBoxDiscountAmount.Enabled Then

            ' The discount is taken as a share of the price before discount. For example, a price
            ' of 90 and a discount of 10 give 10 * 100 / 100 = 10.00 percent.
            TextBoxDiscountPercent.Text = Val(Val(TextBoxDiscountAmount.Text) * 100 / (amount + Val(TextBoxDiscountAmount.Text))).ToString("N2")

        End If


        If TextBoxDiscountPercent.Enabled Then
            ' This is the inverse of the percent formula. For example, a price of 90 at 10 percent
            ' gives 90 * 10 / 90 = 10.00.
            TextBoxDiscountAmount.Text = Val(amount * Val(TextBoxDiscountPercent.Text) / (100 - Val(TextBoxDiscountPercent.Text))).ToString("N2")

        End If

        TextBoxTotalDiscount.Text = TextBoxDiscountAmount.Text
        TextBoxCalculatedPrice.Text = TextBoxSalesPrice.Text




    End Sub

    ''' <summary>
    ''' Pressing Enter filters the grid. Rows whose cell in column col contains the typed text,
    ''' ignoring case, stay visible and all other rows are hidden.
    ''' </summary>
    Private Sub TextBoxSearchValue_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxSearchValue.KeyPress
        If e.KeyChar <> Chr(13) Then Exit Sub
        Dim searchvalue As String
        Dim i As Integer
        ' Wrapping the text in asterisks makes Like match it anywhere in the cell. Both sides are
        ' upper-cased so that case is ignored.
        searchvalue = "*" & TextBoxSearchValue.Text.ToUpper & "*"
        If dgv Is Nothing Then dgv = DataGridView1
        Try
            For i = 0 To dgv.Rows.Count - 1 Step +1
                dgv.Rows(i).Visible = IIf(dgv.Item(col, i).Value.ToString.ToUpper Like searchvalue, True, False)
            Next
        Catch ex As ArgumentException
            ' An ArgumentException ends the filtering, so rows already processed keep their new
            ' visibility.
            Exit Sub
        End Try

    End Sub

    Private Sub TextBoxStock_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxStock.TextChanged
        ' IsNumeric is false for empty text, so clearing the box also resets it to 0. The reset
        ' re-raises TextChanged, but "0" is numeric and the cycle stops there.
        If Not IsNumeric(TextBoxStock.Text) Then
            TextBoxStock.Text = 0
        End If
    End Sub

    Private Sub TextBoxBeginingStock_TextChanged(sender As Object, e As EventArgs) Handles TextBoxBeginingStock.TextChanged
        If Not IsNumeric(TextBoxBeginingStock.Text) Then
            TextBoxBeginingStock.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' Runs the spUpdateStock procedure through the shared cmd. Conn is closed on both the failure
    ''' path and the success path.
    ''' </summary>
    Private Sub ButtonUpdateStock_Click(sender As Object, e As EventArgs) Handles ButtonUpdateStock.Click
        SqlText = "Exec spUpdateStock"
        cmd.CommandType = CommandType.Text
        cmd.CommandText = SqlText

        Conn.Open()
        Try
            cmdresults = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show("Stock Updated.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        LoadDataFromGrid()
    End Sub

    Private Sub ButtonShowAllProduct_Click(sender As Object, e As EventArgs) Handles ButtonShowAllProduct.Click

        SqlText = "SELECT PRODUCT_CODE, PRODUCT_NAME, PRODUCT_NAME_DISPLAY,PRODUCT_COLOR,PRODUCT_SUPPLIER, [PRODUCT_GROUP], [PRODUCT_SUB_GROUP], PRODUCT_SALES_PRICE, PRODUCT_EXPIRY_DATE, PRODUCT_SL_NO, PRODUCT_MODEL, PRODUCT_BRAND, PRODUCT_CATEGORY, PRODUCT_SALES_UNIT,PRODUCT_SIZE,PRODUCT_STYLE,PRODUCT_STOCK_IN_HAND,PRODUCT_BEGINING_STOCK,PRODUCT_UNIT_COST, Coalesce(ProductDepartment,'') as ProductDepartment FROM PRODUCT"

        LoadDataP(SqlText)
        PictureBoxProductIDBarcode.Visible = False
        ' When the listing returns no rows, the barcode of the current product code is drawn and
        ' shown instead.
        If DataGridView1.Rows.Count < 1 Then
            If txtProductCode.Text <> "" Then DrawBarCode(txtProductCode.Text, PictureBoxProductIDBarcode, 2, 40)
            PictureBoxProductIDBarcode.Visible = True
        End If

    End Sub

    Private Sub FilterInventoryManagement_Shown(sender As Object, e As EventArgs) Handles Me.Shown

    End Sub

    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged

    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage

    End Sub

    Private Sub ComboBoxGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxGroup.SelectedIndexChanged

    End Sub

    Private Sub TextBoxVAT_TextChanged(sender As Object, e As EventArgs) Handles TextBoxVAT.TextChanged

        ' The cost with VAT is the unit cost plus the VAT percent, rounded to 2 places. For
        ' example, 200 at 15 percent gives 230. It is recomputed only when the VAT text changes.
        LabelCostWithVat.Text = Math.Round(Val(TextBoxUnitCost.Text) + Val(TextBoxUnitCost.Text) * Val(TextBoxVAT.Text) * 0.01, 2)

    End Sub



    Private Sub ComboBoxSupplier_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxSupplier.SelectedIndexChanged

    End Sub

    Private Sub LabelSelectImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelSelectImage.Click
        Dim fldlg As New OpenFileDialog
        With fldlg
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "Bitmap Files (*)|*.bmp;*.gif;*.jpg"
            .FilterIndex = 2
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The old image is disposed only after the new one is assigned, so the picture box
                ' never holds a disposed image. Disposing it also releases the file that
                ' Image.FromFile keeps open.
                Dim oldImage As Image = Me.PictureBoxInventory.Image
                Me.PictureBoxInventory.Image = Image.FromFile(.FileName)
                If oldImage IsNot Nothing Then oldImage.Dispose()
            End If
        End With
    End Sub
    Private Sub LabelClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelClear.Click
        Dim oldImage As Image = PictureBoxInventory.Image
        PictureBoxInventory.Image = Nothing
        If oldImage IsNot Nothing Then oldImage.Dispose()
    End Sub

    Private Sub TextBoxProductName_TextChanged(sender As Object, e As EventArgs) Handles TextBoxProductName.TextChanged

    End Sub

    Private Sub TextBoxProductName_LostFocus(sender As Object, e As EventArgs) Handles TextBoxProductName.LostFocus
        TextBoxProductName.Text = TextBoxProductName.Text.Trim


    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub ComboBoxBrand_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxBrand.SelectedIndexChanged


    End Sub

    Private Sub ComboBoxSubGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxSubGroup.SelectedIndexChanged


    End Sub



    ''' <summary>
    ''' Adds newValue to the code list tblName (Code, Name, Description, EntryBy, EntryOn) under the
    ''' code after the highest one qry returns, 101 when there is none, as scm_ItemReturnToParty
    ''' does.
    ''' </summary>
    Private Sub InsertNewValue(ByVal tblName As String, ByVal fldName As String, ByVal qry As String, ByVal newValue As String, Optional ByRef objName As String = " ")
        ' An empty result becomes 100, so the first code written is 101.
        Dim Code As String = GetSingleData(tblName, fldName, qry)
        If Code = "" Then Code = 100
        ' OleDb binds the ? markers by position, so the parameters must be added in the order
        ' Code, Name, EntryBy. Their names are ignored.
        cmd = New OleDbCommand("INSERT INTO " & tblName & " (Code, Name, Description, EntryBy, EntryOn) VALUES (?,?,'',?,getdate())", Conn)
        cmd.Parameters.AddWithValue("@Code", CStr(CInt(Code) + 1))
        cmd.Parameters.AddWithValue("@Name", If(newValue, ""))
        ' A missing UserName is stored as an empty string rather than as a null value.
        cmd.Parameters.AddWithValue("@EntryBy", If(UserName, ""))
        Conn.Open()
        Try
            cmdresults = cmd.ExecuteNonQuery
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Conn.Close()
    End Sub
End Class
