' Sets up the item-return form when it loads: maximizes it, clears the shared DataSet, names the
' chosen department, then fills the product list and the returns grid. FillProductList and
' DisplayData share the form's da and ds. Each one clears its own named table before refilling it,
' so either can be called again without doubling rows.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class scm_DepartmentItemReturn
    Inherits System.Windows.Forms.Form

    Private Sub scm_DepartmentItemReturn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.WindowState() = FormWindowState.Maximized
        ' Removes every table, so both fills below start from fresh tables.
        ds.Tables.Clear()
        ' Only these three exact texts set the label; any other text leaves it unchanged.
        If ComboBoxDepartment.Text = "Department 1" Then
            LabelDepartment.Text = GetSingleData("DefaultSettingSCM", "Dept1Name", "select Dept1Name from DefaultSettingSCM")
        End If
        If ComboBoxDepartment.Text = "Department 2" Then
            LabelDepartment.Text = GetSingleData("DefaultSettingSCM", "Dept2Name", "select Dept2Name from DefaultSettingSCM")
        End If
        If ComboBoxDepartment.Text = "Department 3" Then
            LabelDepartment.Text = GetSingleData("DefaultSettingSCM", "Dept3Name", "select Dept3Name from DefaultSettingSCM")
        End If
        With ComboBoxProductName
            ' Makes the combo as wide as the grid's product-name column.
            .Width = DataGridView1.Columns("dgvProductName").Width


        End With

        FillProductList()
        DisplayData()

    End Sub

    ''' <summary>
    ''' Loads the active scm items into RECEIVINGPRODUCT and the name combo, under the product
    ''' column names the grid code reads, as StockOutProductTransfer does for products.
    ''' </summary>
    Public Sub FillProductList()
        SqlText = "select ItemCode as Product_Code, ItemName as Product_Name, ItemThickness, ItemCategory, ItemGrade, ItemStockInHand as PRODUCT_STOCK_IN_HAND, ItemUnitCost as PRODUCT_UNIT_COST, ItemUnitVatP as PRODUCT_VAT, ItemSalesPrice as PRODUCT_SALES_PRICE from scm_Items Where ItemActive=1"
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        ' Fill appends to an existing table, so it is emptied first.
        If Not ds.Tables("RECEIVINGPRODUCT") Is Nothing Then ds.Tables("RECEIVINGPRODUCT").Clear()
        da.Fill(ds, "RECEIVINGPRODUCT")
        PopulateComboV2(ComboBoxProductName, ds.Tables("RECEIVINGPRODUCT"), "Product_Name", "Product_Code")
    End Sub
    ''' <summary>
    ''' Lists the items returned between the two dates (the To date included) in the records grid.
    ''' </summary>
    Private Sub DisplayData()
        Try
            SqlText = "SELECT CHALLAN_NUMBER, ItemCode, RETURN_FROM, RETURN_DATE, BATCH, QUANTITY, [Weight], [Size], PRICE, ORDER_REF_NUMBER, RETURN_TO, REMARKS, ENTRY_BY, ENTRY_ON, CostPrice FROM [scm_DepartmentItemReturn] WHERE RETURN_DATE>=? and RETURN_DATE<=? order by RETURN_DATE"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            ' OleDb matches ? placeholders by position, not by name, so these two values must be
            ' added in this order.
            cmd.Parameters.AddWithValue("@DateFrom", DTPFrom.Value.Date)
            ' Moves the end to the last millisecond of the To day: 5 March becomes 5 March
            ' 23:59:59.999, so entries made during that day still match.
            cmd.Parameters.AddWithValue("@DateTo", DTPTo.Value.Date.AddDays(1).AddMilliseconds(-1))
            da.SelectCommand = cmd
            If ds.Tables("MATERIAL_RECEIVE") IsNot Nothing Then ds.Tables("MATERIAL_RECEIVE").Clear()
            da.Fill(ds, "MATERIAL_RECEIVE")
            DataGridViewMaterialReceive.Rows.Clear()
            For Each row As DataRow In ds.Tables("MATERIAL_RECEIVE").Rows
                ' Rows are copied by position, so the SELECT's column order must match the grid's
                ' column order.
                DataGridViewMaterialReceive.Rows.Add(row.ItemArray)
            Next
        Catch ex As Exception
            ' A failed query shows a message box instead of ending the load.
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

End Class
