' Loads and closes the product form: on load it maximizes the form, gates the three
' beginning-stock text boxes on the current user's module access string, and fills each lookup
' combo box from its table through the shared adapter da and data set ds. On close, if a caller
' registered itself through passCombobox with the name "FromStockInProductReceiveMulty", the
' product list is reloaded into that caller's combo box. The close handler then clears the caller
' name and every table in ds, so passCombobox must be called again before each close that should
' refresh the caller.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class Product
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The refresh branch runs only when passCombobox stored the matching form name; any other
    ''' caller skips straight to the reset.
    ''' </summary>
    Private Sub Product_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If CallFromOtherFormName = "FromStockInProductReceiveMulty" Then

            ' Reloads the whole product list so that a product saved on this form shows up in the
            ' calling form's combo box, passing Product_Name and Product_Code to PopulateComboV2.
            SqlText = "select Product_Code, Product_Name, PRODUCT_STOCK_IN_HAND from product"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' Clearing an existing table first stops Fill from appending the fresh rows onto rows
            ' kept from an earlier fill.
            If (ds.Tables("RECEIVINGPRODUCT") Is Nothing) = False Then ds.Tables("RECEIVINGPRODUCT").Clear()
            da.Fill(ds, "RECEIVINGPRODUCT")
            PopulateComboV2(cbo, ds.Tables("RECEIVINGPRODUCT"), "Product_Name", "Product_Code")


        End If
        ' Resetting the name keeps later closes from refreshing the old combo box unless
        ' passCombobox is called again.
        CallFromOtherFormName = ""
        ' Drops every cached table so the next load starts from an empty data set.
        ds.Tables.Clear()
    End Sub

    ''' <summary>
    ''' Remembers the calling form's combo box and name for use in Product_FormClosed.
    ''' </summary>
    Public Sub passCombobox(ByRef pcbo As ComboBox, frmName As String)
        cbo = pcbo
        CallFromOtherFormName = frmName
    End Sub
    Private Sub Product_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ds.Tables.Clear()
        ' A box is enabled only when the access string contains the token, so IndexOf is not -1;
        ' single quotes in UserName are doubled, so O'Neil becomes O''Neil inside the SQL literal.
        ' The same lookup repeats for the next two boxes.
        TextBoxBeginingStock.Enabled = IIf(GetSingleData(TableName:="DBUsers", FieldToReturn:="USER_MODULE_ACCESS", WhereCond:="Select USER_MODULE_ACCESS From DBUSers Where USER_NAME='" & Replace(UserName, "'", "''") & "'").IndexOf("InventoryBeginingStockModification") = -1, False, True)
        TextBoxBeginingStockCostPrice.Enabled = IIf(GetSingleData(TableName:="DBUsers", FieldToReturn:="USER_MODULE_ACCESS", WhereCond:="Select USER_MODULE_ACCESS From DBUSers Where USER_NAME='" & Replace(UserName, "'", "''") & "'").IndexOf("InventoryBeginingStockModification") = -1, False, True)
        TextBoxBeginingStockSalesPrice.Enabled = IIf(GetSingleData(TableName:="DBUsers", FieldToReturn:="USER_MODULE_ACCESS", WhereCond:="Select USER_MODULE_ACCESS From DBUSers Where USER_NAME='" & Replace(UserName, "'", "''") & "'").IndexOf("InventoryBeginingStockModification") = -1, False, True)

        TabControlProduct.TabPages(1).Show()

        ' The wait cursor stays up while all the lookup tables are queried and is restored at the
        ' end of the handler.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        SqlText = "SELECT CODE, NAME FROM PRODUCT_GROUP"
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        ' Each lookup follows one pattern: set the query, clear any table of that name, fill it,
        ' and bind it only when it has rows.
        If (ds.Tables("PRODUCT_GROUP") Is Nothing) = False Then ds.Tables("PRODUCT_GROUP").Clear()
        da.Fill(ds, "PRODUCT_GROUP")
        ' When the table is empty the combo box is left as it was.
        If ds.Tables("PRODUCT_GROUP").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxGroup, ds.Tables("PRODUCT_GROUP"), "NAME")
        End If
        SqlText = "SELECT CODE, NAME FROM PRODUCT_SUB_GROUP"
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        If (ds.Tables("PRODUCT_SUB_GROUP") Is Nothing) = False Then ds.Tables("PRODUCT_SUB_GROUP").Clear()
        da.Fill(ds, "PRODUCT_SUB_GROUP")
        If ds.Tables("PRODUCT_SUB_GROUP").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxSubGroup, ds.Tables("PRODUCT_SUB_GROUP"), "NAME")
        End If
        SqlText = "SELECT CODE, NAME FROM PRODUCT_STYLE"
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        If (ds.Tables("PRODUCT_STYLE") Is Nothing) = False Then ds.Tables("PRODUCT_STYLE").Clear()
        da.Fill(ds, "PRODUCT_STYLE")
        If ds.Tables("PRODUCT_STYLE").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxStyle, ds.Tables("PRODUCT_STYLE"), "NAME")
        End If
        SqlText = "SELECT CODE, NAME FROM PRODUCT_SIZE"
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        If (ds.Tables("PRODUCT_SIZE") Is Nothing) = False Then ds.Tables("PRODUCT_SIZE").Clear()
        da.Fill(ds, "PRODUCT_SIZE")
        If ds.Tables("PRODUCT_SIZE").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxSize, ds.Tables("PRODUCT_SIZE"), "NAME")
        End If
        SqlText = "SELECT CODE, NAME FROM PRODUCT_COLOR"
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        If (ds.Tables("PRODUCT_COLOR") Is Nothing) = False Then ds.Tables("PRODUCT_COLOR").Clear()
        da.Fill(ds, "PRODUCT_COLOR")
        If ds.Tables("PRODUCT_COLOR").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxColor, ds.Tables("PRODUCT_COLOR"), "NAME")
        End If
        SqlText = "SELECT CODE, NAME FROM PRODUCT_MODEL"
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        If (ds.Tables("PRODUCT_MODEL") Is Nothing) = False Then ds.Tables("PRODUCT_MODEL").Clear()
        da.Fill(ds, "PRODUCT_MODEL")
        If ds.Tables("PRODUCT_MODEL").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxModel, ds.Tables("PRODUCT_MODEL"), "NAME")
        End If

        'PRODUCT_UNIT
        SqlText = "SELECT CODE, NAME FROM PRODUCT_UNIT"
        ' The unit list feeds the sales unit combo box.
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        If (ds.Tables("PRODUCT_UNIT") Is Nothing) = False Then ds.Tables("PRODUCT_UNIT").Clear()
        da.Fill(ds, "PRODUCT_UNIT")
        If ds.Tables("PRODUCT_UNIT").Rows.Count > 0 Then
            PopulateComboV2(cboSalesUnit, ds.Tables("PRODUCT_UNIT"), "NAME")
        End If

        ' Parties are cached under the table name SUPPLIER, and the supplier combo box shows
        ' PARTY_NAME.
        SqlText = "SELECT PARTY_CODE, PARTY_NAME FROM PARTY"
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        If (ds.Tables("SUPPLIER") Is Nothing) = False Then ds.Tables("SUPPLIER").Clear()
        da.Fill(ds, "SUPPLIER")
        If ds.Tables("SUPPLIER").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxSupplier, ds.Tables("SUPPLIER"), "PARTY_NAME")
        End If
        SqlText = "SELECT CODE, NAME FROM PRODUCT_CATEGORY"
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        If (ds.Tables("PRODUCT_CATEGORY") Is Nothing) = False Then ds.Tables("PRODUCT_CATEGORY").Clear()
        da.Fill(ds, "PRODUCT_CATEGORY")
        If ds.Tables("PRODUCT_CATEGORY").Rows.Count > 0 Then
            PopulateComboV2(cboCategory, ds.Tables("PRODUCT_CATEGORY"), "NAME")
        End If
        SqlText = "SELECT CODE, NAME FROM PRODUCT_BRAND"
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        If (ds.Tables("PRODUCT_BRAND") Is Nothing) = False Then ds.Tables("PRODUCT_BRAND").Clear()
        da.Fill(ds, "PRODUCT_BRAND")
        If ds.Tables("PRODUCT_BRAND").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxBrand, ds.Tables("PRODUCT_BRAND"), "NAME")
        End If

        ' Unioning an empty string adds a blank choice, so a product can be saved without a
        ' department; only departments with Active=1 are listed.
        SqlText = "select '' as Name union select Name from Department Where Active=1"
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        If (ds.Tables("Name") Is Nothing) = False Then ds.Tables("Name").Clear()
        da.Fill(ds, "Name")
        If ds.Tables("Name").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxProductDepartment, ds.Tables("Name"), "Name")
        End If


        ' Shows the shared company logo held in CompanyLogo.
        PictureBoxLogo.Image = CompanyLogo

        Me.Cursor = System.Windows.Forms.Cursors.Default
        ' The search caption takes the header of the grid's second column (index 1), giving
        ' "Search by - " followed by that header text.
        GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(1).HeaderText
    End Sub
End Class
