' Fills the lookup combo boxes of the items form when it loads, then loads the item grid and sets
' the form's starting state. Each list runs the same steps. A query joins a single blank row by
' UNION to the distinct values already stored in scm_Items or scm_ItemsDetail; suppliers come
' instead from active PARTY names. The query is then filled into a DataSet table named after the
' column, and that table goes to PopulateCombo. Every step reuses the class-wide SqlText, cmd, da,
' ds and Conn, so each query overwrites the previous command and only the tables in ds stay apart.
Imports System.Drawing.Text
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Security.Cryptography
Imports System.Data.OleDb
Partial Public Class scm_Items
    Inherits System.Windows.Forms.Form

    Private Sub scm_Items_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Dropping every table from the shared DataSet means each Fill below creates a new table
        ' on the first pass. Without this, a refill would append rows to an existing table and
        ' repeat list entries.
        ds.Tables.Clear()


        ' These two helpers follow the same fill pattern but set da.SelectCommand directly, so the
        ' cmd field keeps whatever command it held before.
        LoadItemCategory()
        LoadItemThickness()

        ' In a UNION the result column takes its name from the first SELECT, so the blank row's
        ' alias names the column that PopulateCombo is given. UNION also removes duplicates, so a
        ' stored empty string merges with the added blank row instead of showing twice.
        SqlText = "select '' as ItemUnit Union SELECT DISTINCT ItemUnit FROM scm_Items"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' Clearing an existing table before Fill keeps the list from doubling when this routine
        ' runs against a DataSet that still holds the table. After the Clear on entry the table is
        ' Nothing, and the check simply skips.
        If ds.Tables("ItemUnit") IsNot Nothing Then ds.Tables("ItemUnit").Clear()
        da.Fill(ds, "ItemUnit")
        ' In these first blocks, PopulateCombo is only called when the filled table has at least
        ' one row. The scm_ItemsDetail blocks further down call it unconditionally.
        If ds.Tables("ItemUnit").Rows.Count > 0 Then PopulateCombo(ComboBoxItemUnit, ds, "ItemUnit", "ItemUnit")


        SqlText = "select '' as ItemStyle Union SELECT DISTINCT ItemStyle FROM scm_Items"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("ItemStyle") IsNot Nothing Then ds.Tables("ItemStyle").Clear()
        da.Fill(ds, "ItemStyle")
        If ds.Tables("ItemStyle").Rows.Count > 0 Then PopulateCombo(ComboBoxItemStyle, ds, "ItemStyle", "ItemStyle")


        SqlText = "select '' as ItemGrade Union SELECT DISTINCT ItemGrade FROM scm_Items"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("ItemGrade") IsNot Nothing Then ds.Tables("ItemGrade").Clear()
        da.Fill(ds, "ItemGrade")
        If ds.Tables("ItemGrade").Rows.Count > 0 Then PopulateCombo(ComboBoxItemGrade, ds, "ItemGrade", "ItemGrade")


        ' Supplier names come from PARTY rather than from existing items, limited to rows with
        ' PARTY_ACTIVE=1. Because of the alias in the first SELECT, the PARTY_NAME values land in
        ' a column called ItemSupplier. There is no DISTINCT, but the UNION still removes repeated
        ' names.
        SqlText = "select '' as ItemSupplier Union SELECT PARTY_NAME FROM PARTY Where PARTY_ACTIVE=1"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("ItemSupplier") IsNot Nothing Then ds.Tables("ItemSupplier").Clear()
        da.Fill(ds, "ItemSupplier")
        If ds.Tables("ItemSupplier").Rows.Count > 0 Then PopulateCombo(ComboBoxItemSupplier, ds, "ItemSupplier", "ItemSupplier")


        ''scm_itemdetail
        SqlText = "select '' as ItemSubType Union SELECT DISTINCT ItemSubType FROM [scm_ItemsDetail]"
        ' From here on, every list is drawn from scm_ItemsDetail, with the same blank-row UNION
        ' and clear-then-fill steps.
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("ItemSubType") IsNot Nothing Then ds.Tables("ItemSubType").Clear()
        da.Fill(ds, "ItemSubType")
        PopulateCombo(ComboBoxItemSubType, ds, "ItemSubType", "ItemSubType")

        SqlText = "select '' as ItemWeightType Union SELECT DISTINCT ItemWeightType FROM [scm_ItemsDetail]"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("ItemWeightType") IsNot Nothing Then ds.Tables("ItemWeightType").Clear()
        da.Fill(ds, "ItemWeightType")
        PopulateCombo(ComboBoxItemWeightType, ds, "ItemWeightType", "ItemWeightType")

        SqlText = "select '' as ItemHeightType Union SELECT DISTINCT ItemHeightType FROM [scm_ItemsDetail]"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("ItemHeightType") IsNot Nothing Then ds.Tables("ItemHeightType").Clear()
        da.Fill(ds, "ItemHeightType")
        PopulateCombo(ComboBoxItemHeightType, ds, "ItemHeightType", "ItemHeightType")

        SqlText = "select '' as ItemWidthType Union SELECT DISTINCT ItemWidthType FROM [scm_ItemsDetail]"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("ItemWidthType") IsNot Nothing Then ds.Tables("ItemWidthType").Clear()
        da.Fill(ds, "ItemWidthType")
        PopulateCombo(ComboBoxItemWidthType, ds, "ItemWidthType", "ItemWidthType")

        SqlText = "select '' as ItemLengthType Union SELECT DISTINCT ItemLengthType FROM [scm_ItemsDetail]"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("ItemLengthType") IsNot Nothing Then ds.Tables("ItemLengthType").Clear()
        da.Fill(ds, "ItemLengthType")
        PopulateCombo(ComboBoxItemLengthType, ds, "ItemLengthType", "ItemLengthType")

        SqlText = "select '' as ItemOrigin Union SELECT DISTINCT ItemOrigin FROM [scm_ItemsDetail]"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("ItemOrigin") IsNot Nothing Then ds.Tables("ItemOrigin").Clear()
        da.Fill(ds, "ItemOrigin")
        PopulateCombo(ComboBoxItemOrigin, ds, "ItemOrigin", "ItemOrigin")

        SqlText = "select '' as ItemManufacturer Union SELECT DISTINCT ItemManufacturer FROM [scm_ItemsDetail]"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("ItemManufacturer") IsNot Nothing Then ds.Tables("ItemManufacturer").Clear()
        da.Fill(ds, "ItemManufacturer")
        PopulateCombo(ComboBoxItemManufacturer, ds, "ItemManufacturer", "ItemManufacturer")

        SqlText = "select '' as ItemSubGroup Union SELECT DISTINCT ItemSubGroup FROM [scm_ItemsDetail]"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("ItemSubGroup") IsNot Nothing Then ds.Tables("ItemSubGroup").Clear()
        da.Fill(ds, "ItemSubGroup")
        PopulateCombo(ComboBoxItemSubGroup, ds, "ItemSubGroup", "ItemSubGroup")



        SqlText = "select '' as ItemGroup Union SELECT DISTINCT ItemGroup FROM [scm_ItemsDetail]"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("ItemGroup") IsNot Nothing Then ds.Tables("ItemGroup").Clear()
        da.Fill(ds, "ItemGroup")
        PopulateCombo(ComboBoxItemGroup, ds, "ItemGroup", "ItemGroup")

        SqlText = "select '' as ItemSourceType Union SELECT DISTINCT ItemSourceType FROM [scm_ItemsDetail]"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("ItemSourceType") IsNot Nothing Then ds.Tables("ItemSourceType").Clear()
        da.Fill(ds, "ItemSourceType")
        PopulateCombo(ComboBoxItemSourceType, ds, "ItemSourceType", "ItemSourceType")

        SqlText = "select '' as ItemAccountsGroup Union SELECT DISTINCT ItemAccountsGroup FROM [scm_ItemsDetail]"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("ItemAccountsGroup") IsNot Nothing Then ds.Tables("ItemAccountsGroup").Clear()
        da.Fill(ds, "ItemAccountsGroup")
        PopulateCombo(ComboBoxItemAccountsGroup, ds, "ItemAccountsGroup", "ItemAccountsGroup")

        ' Like every other list, the count list shows only values already recorded in
        ' scm_ItemsDetail plus the blank row, so a value never saved before will not appear until
        ' a record carries it.
        SqlText = "select '' as ItemCount Union SELECT DISTINCT ItemCount FROM [scm_ItemsDetail]"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("ItemCount") IsNot Nothing Then ds.Tables("ItemCount").Clear()
        da.Fill(ds, "ItemCount")
        PopulateCombo(ComboBoxItemCount, ds, "ItemCount", "ItemCount")

        SqlText = "select '' as ItemLocation Union SELECT DISTINCT ItemLocation FROM [scm_ItemsDetail]"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("ItemLocation") IsNot Nothing Then ds.Tables("ItemLocation").Clear()
        da.Fill(ds, "ItemLocation")
        PopulateCombo(ComboBoxItemLocation, ds, "ItemLocation", "ItemLocation")

        SqlText = "select '' as ItemSize Union SELECT DISTINCT ItemSize FROM [scm_ItemsDetail]"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("ItemSize") IsNot Nothing Then ds.Tables("ItemSize").Clear()
        da.Fill(ds, "ItemSize")
        PopulateCombo(ComboBoxItemSize, ds, "ItemSize", "ItemSize")

        SqlText = "select '' as ItemModel Union SELECT DISTINCT ItemModel FROM [scm_ItemsDetail]"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("ItemModel") IsNot Nothing Then ds.Tables("ItemModel").Clear()
        da.Fill(ds, "ItemModel")
        PopulateCombo(ComboBoxItemModel, ds, "ItemModel", "ItemModel")

        SqlText = "select '' as ItemBrand Union SELECT DISTINCT ItemBrand FROM [scm_ItemsDetail]"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("ItemBrand") IsNot Nothing Then ds.Tables("ItemBrand").Clear()
        da.Fill(ds, "ItemBrand")
        PopulateCombo(ComboBoxItemBrand, ds, "ItemBrand", "ItemBrand")

        SqlText = "select '' as ItemColor Union SELECT DISTINCT ItemColor FROM [scm_ItemsDetail]"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("ItemColor") IsNot Nothing Then ds.Tables("ItemColor").Clear()
        da.Fill(ds, "ItemColor")
        PopulateCombo(ComboBoxItemColor, ds, "ItemColor", "ItemColor")


        ' Setting SelectedIndex to 0 needs the cost calculation combo to already hold at least one
        ' item. No query in this routine fills it, and on an empty list the assignment throws
        ' ArgumentOutOfRangeException.
        ComboBoxItemCostCalculationType.SelectedIndex = 0

        ' The grid query names 30 columns of scm_Items explicitly, from ItemCode through
        ' ItemBeginingPrice, so the grid's column order follows this list. Adding a column to the
        ' grid means adding it here.
        SqlText = "SELECT [ItemCode],[ItemName],[ItemNameDisplay],[ItemDescription],[ItemType],[ItemCategory],[ItemStyle],[ItemThickness],[ItemUnit],[ItemUnitCost],[ItemUnitVatP],[ItemSalesPrice],[ItemActive],[ItemSupplier],[ItemWarehouse],[ItemDepartment],[ItemGrade],[ItemCostCalculationType],[ItemTotalUnitCost],[ItemChartofAccounts],[ItemBeginingStock],[ItemBeginingStockWarehouse2],[ItemBeginingStockWarehouse3],[ItemBeginingWeight],[ItemBeginingWeightWarehouse2],[ItemBeginingWeightWarehouse3],[ItemBeginingSize],[ItemBeginingSizeWarehouse2],[ItemBeginingSizeWarehouse3],[ItemBeginingPrice] FROM [scm_Items]"
        ' The grid is loaded after all the combo lists, so any list-bound controls already have
        ' their data when the rows arrive.
        LoadDataP(SqlText)

        ' Maximising and setting focus at the end means the user starts typing in the item code
        ' box once every list and the grid are ready.
        WindowState = FormWindowState.Maximized
        ActiveControl = TextBoxItemCode
        ' The search caption is built from the header of the grid's second column. That column has
        ' to exist by this point, or the Columns indexer throws.
        GroupBoxSearch.Text = "Search by" & " - " & DataGridView1.Columns(1).HeaderText
        ' Index 1 picks the second entry of the item type combo, so that list needs at least two
        ' items before the form loads.
        ComboBoxItemType.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Fills the category list with the categories the items already have, and a blank choice.
    ''' </summary>
    Private Sub LoadItemCategory()
        ' Builds the category list from the categories already stored on items, with a blank first
        ' choice produced by the UNION. The category table is cleared before the fill so that a
        ' second call does not append duplicate entries.
        SqlText = "select '' as ItemCategory Union SELECT DISTINCT ItemCategory FROM scm_Items"
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        If ds.Tables("ItemCategory") IsNot Nothing Then ds.Tables("ItemCategory").Clear()
        da.Fill(ds, "ItemCategory")
        PopulateCombo(ComboBoxItemCategory, ds, "ItemCategory", "ItemCategory")
    End Sub

    ''' <summary>
    ''' Fills the thickness list the same way.
    ''' </summary>
    Private Sub LoadItemThickness()
        ' Same pattern for thickness, reading distinct stored values from scm_Items into an
        ' ItemThickness table. A value typed for a new item only joins the list after it is saved
        ' and this runs again.
        SqlText = "select '' as ItemThickness Union SELECT DISTINCT ItemThickness FROM scm_Items"
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        If ds.Tables("ItemThickness") IsNot Nothing Then ds.Tables("ItemThickness").Clear()
        da.Fill(ds, "ItemThickness")
        PopulateCombo(ComboBoxItemThickness, ds, "ItemThickness", "ItemThickness")
    End Sub
End Class
