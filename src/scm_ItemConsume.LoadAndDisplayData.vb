Imports System.Data.SqlClient
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio


Partial Public Class scm_ItemConsume
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets up the screen on opening: maximizes it, resets the data tables, sizes the product
    ''' combo, fills the product list and shows the existing records.
    ''' </summary>
    Private Sub scm_ItemConsume_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' Clears every table in ds, not just those of this screen, so tables left by an earlier
        ' load do not pile up; it runs before the fill calls so anything they add starts from an
        ' empty set.
        ds.Tables.Clear()

        ' The combo width is copied once at load, so later resizing of the column is not followed.
        ' Renaming the column breaks this line, because the name lookup then returns Nothing.
        ComboBoxProductName.Width = DataGridView1.Columns("dgvProductName").Width

        ''Combo Fill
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
        If Not ds.Tables("RECEIVINGPRODUCT") Is Nothing Then ds.Tables("RECEIVINGPRODUCT").Clear()
        da.Fill(ds, "RECEIVINGPRODUCT")
        PopulateComboV2(ComboBoxProductName, ds.Tables("RECEIVINGPRODUCT"), "Product_Name", "Product_Code")
    End Sub

    ''' <summary>
    ''' Lists the items consumed between the two dates (the To date included) in the records grid.
    ''' </summary>
    Private Sub DisplayData()
        Try
            SqlText = "SELECT CHALLAN_NUMBER, ItemCode, CONSUME_TYPE, CONSUME_DATE, BATCH, QUANTITY, [Weight], [Size], PRICE, ORDER_REF_NUMBER, CONSUME_BY, REMARKS, ENTRY_BY, ENTRY_ON, CostPrice FROM [scm_ItemConsume] WHERE CONSUME_DATE>=? and CONSUME_DATE<=? order by CONSUME_DATE"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@DateFrom", DTPFrom.Value.Date)
            cmd.Parameters.AddWithValue("@DateTo", DTPTo.Value.Date.AddDays(1).AddMilliseconds(-1))
            da.SelectCommand = cmd
            If ds.Tables("MATERIAL_RECEIVE") IsNot Nothing Then ds.Tables("MATERIAL_RECEIVE").Clear()
            da.Fill(ds, "MATERIAL_RECEIVE")
            DataGridViewMaterialReceive.Rows.Clear()
            For Each row As DataRow In ds.Tables("MATERIAL_RECEIVE").Rows
                DataGridViewMaterialReceive.Rows.Add(row.ItemArray)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
End Class
