' Shows a panel of hot-item buttons for the lot-wise sales form and sends the picked items back to
' it. On load the category combo is filled. Once the form is shown, LoadItems queries products,
' either those flagged as hot items or last month's best sellers. It then disposes the old buttons
' and has ShowHotItems draw one button per product, each paired with a hidden text box that holds
' the preset quantity. Clicking a button, or entering a product code, writes that quantity into
' frmSales and then adds the product there, so frmSales must be assigned before the form is used.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Public Class InventoryHotItems
    ''' <summary>
    ''' Receiving sales form: the click, Enter-key and Add paths all write into it, so the caller
    ''' assigns it before any item is picked.
    ''' </summary>
    Public frmSales As SalesLotWise
    ''' <summary>
    ''' When True, LoadItems ranks products by their sales over the last month instead of using the
    ''' hot-item flag.
    ''' </summary>
    Public BasedOnSales As Boolean = False
    ''' <summary>
    ''' Becomes 1 in the Shown handler. Until then category changes, including those raised while
    ''' Load fills the combo, do not trigger a reload.
    ''' </summary>
    Dim frmShown As Integer = 0
    ''' <summary>
    ''' Holds the category list and the current item list under separate table names; each is
    ''' cleared and refilled in place.
    ''' </summary>
    Dim dsHotItems As New DataSet
    Private Sub InventoryHotItems_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        dsHotItems.Tables.Clear()
        ' The union adds a blank category, which LoadItems treats as all categories; union also
        ' drops duplicate rows.
        SqlText = "select '' as PRODUCT_CATEGORY union select Distinct PRODUCT_CATEGORY from PRODUCT where PRODUCT_ACTIVE=1 "
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        ' Clearing first stops Fill from appending to rows already in the table.
        If Not dsHotItems.Tables("InventoryProductCategory") Is Nothing Then
            dsHotItems.Tables("InventoryProductCategory").Clear()
        End If
        da.Fill(dsHotItems, "InventoryProductCategory")
        PopulateComboV2(cboCategory, dsHotItems.Tables("InventoryProductCategory"), "PRODUCT_CATEGORY", "PRODUCT_CATEGORY")
    End Sub
    Private Sub LoadItems(ByVal Category As String)
        Try
            If Category = "" Then
                ' Default query: active products flagged as hot items, each with its stored image
                ' from a correlated subquery and a missing quantity shown as 0.
                SqlText = "select Product_Code as Code, PRODUCT_NAME_DISPLAY as Name, coalesce(HotItemQuantity,0) as Quantity,(select ObjectImage from ObjectImage Where ObjectType='Inventory' and ObjectId=Product_Code) as ObjectImage from PRODUCT where PRODUCT_ACTIVE=1 and IsHotItem=1"
                If BasedOnSales = True Then
                    ' Sales mode: quantities are summed per item over the last month and joined to
                    ' PRODUCT, best sellers first; this path filters on neither the active flag
                    ' nor the hot-item flag.
                    SqlText = "Select ITEM_CODE as Code, PRODUCT_NAME_DISPLAY  as Name, coalesce(HotItemQuantity,0) as Quantity, (select ObjectImage from ObjectImage Where ObjectType='Inventory' and ObjectId=Product_Code) as ObjectImage from (select ITEM_CODE, sum(QTY) as SaleQuantity from SALES_ITEMS Where SALES_DATE>=DATEADD(month,-1,GETDATE())  and SALES_DATE<=GETDATE()  group by ITEM_CODE) s inner Join PRODUCT p on s.ITEM_CODE=p.PRODUCT_CODE Order by SaleQuantity desc"
                End If
            Else
                SqlText = "select Product_Code as Code, PRODUCT_NAME_DISPLAY  as Name, coalesce(HotItemQuantity,0) as Quantity, (select ObjectImage from ObjectImage Where ObjectType='Inventory' and ObjectId=Product_Code) as ObjectImage from PRODUCT where PRODUCT_ACTIVE=1 and IsHotItem=1 and PRODUCT_CATEGORY=?"
                If BasedOnSales = True Then
                    SqlText = "Select ITEM_CODE as Code, PRODUCT_NAME_DISPLAY  as Name, coalesce(HotItemQuantity,0) as Quantity, (select ObjectImage from ObjectImage Where ObjectType='Inventory' and ObjectId=Product_Code) as ObjectImage from (select ITEM_CODE, sum(QTY) as SaleQuantity from SALES_ITEMS Where SALES_DATE>=DATEADD(month,-1,GETDATE())  and SALES_DATE<=GETDATE()  group by ITEM_CODE) s inner Join PRODUCT p on s.ITEM_CODE=p.PRODUCT_CODE and PRODUCT_CATEGORY=? Order by SaleQuantity desc"
                End If
            End If
            da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
            ' Only the category queries contain the ? placeholder, and OleDb binds parameters by
            ' position, so the name given here plays no part in matching.
            If Category <> "" Then
                da.SelectCommand.Parameters.AddWithValue("@Category", Category)
            End If
            If Not dsHotItems.Tables("InventoryHotItems") Is Nothing Then
                dsHotItems.Tables("InventoryHotItems").Clear()
            End If
            da.Fill(dsHotItems, "InventoryHotItems")
            ' Walks backward because disposing a control removes it from PanelTools.Controls and
            ' shifts the later indices. A font is disposed only when it is the control's own
            ' rather than the panel's inherited font, and the background image is released after
            ' its button.
            For idx As Integer = PanelTools.Controls.Count - 1 To 0 Step -1
                Dim oldCtrl As Control = PanelTools.Controls(idx)
                Dim oldFont As Font = If(oldCtrl.Font IsNot PanelTools.Font, oldCtrl.Font, Nothing)
                Dim oldImage As Image = oldCtrl.BackgroundImage
                oldCtrl.Dispose()
                If oldFont IsNot Nothing Then oldFont.Dispose()
                If oldImage IsNot Nothing Then oldImage.Dispose()
            Next
            PanelTools.Controls.Clear()
            ' An empty result leaves the panel blank.
            If dsHotItems.Tables("InventoryHotItems").Rows.Count > 0 Then
                ShowHotItems(dsHotItems.Tables("InventoryHotItems"))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
    Private Sub ShowHotItems(ByVal dt As DataTable)
        ''Loop for Dynamic Controls Creation 
        With dt
            Dim height As Integer = 0, widthitem As Integer = 0, i As Integer
            For i = 0 To .Rows.Count - 1

                Dim ButtonQty As New Button
                Dim TextBoxQty As New TextBox
                ButtonQty.Width = 100
                ButtonQty.Height = 100

                ButtonQty.FlatStyle = FlatStyle.Standard
                ButtonQty.Cursor = Cursors.Hand

                ButtonQty.Font = New Font(ButtonQty.Font.FontFamily, 8, FontStyle.Regular)
                ButtonQty.ForeColor = Color.RoyalBlue
                ButtonQty.TextAlign = ContentAlignment.BottomCenter
                ' Three buttons per row, with every third index starting a new row. Trace: i=0
                ' gives height 101, Top 1, Left 1; i=1 gives Left 101; i=2 gives Left 201; i=3
                ' gives height 202, Top 102, Left 1.
                If i Mod 3 = 0 Then
                    height = height + (ButtonQty.Height + 1)
                    widthitem = 0
                End If
                ButtonQty.Tag = .Rows(i)("Code")
                ButtonQty.Text = .Rows(i)("Name")
                ' The hidden box carries the preset quantity; the click handler finds it by
                ' matching its Tag to the button's product code.
                TextBoxQty.Visible = False
                TextBoxQty.Tag = .Rows(i)("Code")
                TextBoxQty.Text = CStr(.Rows(i)("Quantity"))
                ButtonQty.BackgroundImageLayout = ImageLayout.Stretch
                If Not IsDBNull(.Rows(i)("ObjectImage")) Then
                    ButtonQty.BackgroundImage = ConvertBytesToImage(.Rows(i)("ObjectImage"))
                End If
                ButtonQty.Top = height - ButtonQty.Height
                ButtonQty.Left = 1 + widthitem * ButtonQty.Width
                widthitem = widthitem + 1
                PanelTools.Controls.Add(TextBoxQty)
                PanelTools.Controls.Add(ButtonQty)

                ' All buttons share these three handlers, which read the clicked button from
                ' sender.
                AddHandler ButtonQty.Click, AddressOf ButtonArray_click
                AddHandler ButtonQty.MouseHover, AddressOf ButtonArray_hover
                AddHandler ButtonQty.MouseLeave, AddressOf ButtonArray_leave
            Next
        End With
    End Sub
    ''' <summary>
    ''' Layout with a visible quantity box to the left of a wider button and one item per row.
    ''' </summary>
    Private Sub ShowHotItemsWithPrice(ByVal dt As DataTable)
        ''Loop for Dynamic Controls Creation 
        With dt
            Dim height As Integer = 0, widthitem As Integer = 0, i As Integer
            For i = 0 To .Rows.Count - 1

                Dim ButtonQty As New Button
                Dim TextBoxQty As New TextBox

                TextBoxQty.Multiline = True
                ButtonQty.Width = 190
                ButtonQty.Height = 60

                ButtonQty.FlatStyle = FlatStyle.Standard
                ButtonQty.Cursor = Cursors.Hand

                ButtonQty.Font = New Font(ButtonQty.Font, FontStyle.Bold)
                ButtonQty.ForeColor = Color.Black
                TextBoxQty.Width = 40
                TextBoxQty.Height = 58

                TextBoxQty.Font = New Font(ButtonQty.Font.FontFamily, TextBoxQty.Font.Size + 2, FontStyle.Bold)
                ' Any integer Mod 1 is 0, so every item starts a new row. Row i gets Top 61*i+1,
                ' and with widthitem back at 0 the box sits at Left 2 and the button at Left 42.
                If i Mod 1 = 0 Then
                    height = height + (ButtonQty.Height + 1)
                    widthitem = 0
                End If
                ButtonQty.Tag = .Rows(i)("Code")
                ButtonQty.Text = .Rows(i)("Name")
                ButtonQty.BackgroundImageLayout = ImageLayout.Stretch
                If Not IsDBNull(.Rows(i)("ObjectImage")) Then
                    ButtonQty.BackgroundImage = ConvertBytesToImage(.Rows(i)("ObjectImage"))
                End If
                ButtonQty.Top = height - ButtonQty.Height
                TextBoxQty.Top = height - ButtonQty.Height
                TextBoxQty.Tag = .Rows(i)("Code")
                TextBoxQty.Text = CStr(.Rows(i)("Quantity"))
                TextBoxQty.Left = 1 + widthitem * TextBoxQty.Width + 1 + widthitem * ButtonQty.Width
                ButtonQty.Left = 1 + (widthitem + 1) * TextBoxQty.Width + 1 + widthitem * ButtonQty.Width
                widthitem = widthitem + (1 + TextBoxQty.Width + 1)
                PanelTools.Controls.Add(TextBoxQty)
                PanelTools.Controls.Add(ButtonQty)


                AddHandler ButtonQty.Click, AddressOf ButtonArray_click
                AddHandler ButtonQty.MouseHover, AddressOf ButtonArray_hover
                AddHandler ButtonQty.MouseLeave, AddressOf ButtonArray_leave
            Next
        End With
    End Sub
    ''' <summary>
    ''' Copies the quantity from the hidden box whose Tag matches into frmSales, then looks up the
    ''' product name by code and passes it to getItem. Single quotes in the code are doubled inside
    ''' the SQL literal. Focus moves to the sales form's manual code box and then back to the
    ''' clicked button.
    ''' </summary>
    Private Sub ButtonArray_click(ByVal sender As System.Object, ByVal e As System.Object)
        ''Generic Handler for Click Event of All Dynamic Controls
        For Each ctrl As Control In PanelTools.Controls
            ' And evaluates both operands, so the Button cast runs for every control; in this
            ' class these handlers are attached only to buttons.
            If TypeOf ctrl Is TextBox And CType(sender, Button).Tag = ctrl.Tag Then
                frmSales.TextBoxPreQuantity.Text = ctrl.Text
                Exit For
            End If
        Next
        Dim tmpProductName As String = GetSingleData("Product", "Product_Name", "select top 1 Product_Name from Product Where PRODUCT_CODE='" & Replace(CStr(CType(sender, Button).Tag), "'", "''") & "'")
        frmSales.getItem(tmpProductName)
        frmSales.TextBoxItemCodeManual.Focus()
        CType(sender, Button).Focus()
    End Sub

    ''' <summary>
    ''' One field shared by all buttons; it remembers the colour from before the hover so that leave
    ''' can restore it.
    ''' </summary>
    Dim hoverOriginalForeColor As Color = Color.Black
    Private Sub ButtonArray_hover(ByVal sender As System.Object, ByVal e As System.Object)
        ' Skips saving when the button is already maroon, so a repeated hover does not overwrite
        ' the saved colour with maroon.
        If CType(sender, Button).ForeColor <> Color.Maroon Then
            hoverOriginalForeColor = CType(sender, Button).ForeColor
        End If
        CType(sender, Button).ForeColor = Color.Maroon
    End Sub
    Private Sub ButtonArray_leave(ByVal sender As System.Object, ByVal e As System.Object)
        ' Restores the colour only when the button is still maroon.
        If CType(sender, Button).ForeColor = Color.Maroon Then
            CType(sender, Button).ForeColor = hoverOriginalForeColor
        End If
    End Sub

    Private Sub cboCategory_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboCategory.SelectedIndexChanged
        If frmShown = 1 Then
            LoadItems(cboCategory.Text)
        End If
    End Sub

    Private Sub InventoryHotItems_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Turns on reloads driven by the category combo, then loads every category.
        frmShown = 1
        LoadItems("")
    End Sub

    Private Sub TextBoxItemCode_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxItemCode.TextChanged
    End Sub

    Private Sub TextBoxItemCode_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBoxItemCode.KeyUp
        ' Enter looks up the preset hot-item quantity for the typed code. An empty result adds
        ' nothing; otherwise the quantity is preset on the sales form and the code is passed to
        ' AddProductInList.
        If e.KeyCode = Keys.Enter Then
            SqlText = "Select coalesce(HotItemQuantity,0) as Quantity from PRODUCT Where PRODUCT_CODE='" & Replace(TextBoxItemCode.Text, "'", "''") & "'"
            Dim tmpQuantity As String = GetSingleData("PRODUCT", "Quantity", SqlText)
            If tmpQuantity <> "" Then
                frmSales.TextBoxPreQuantity.Text = tmpQuantity
                frmSales.AddProductInList(TextBoxItemCode.Text)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same lookup and add as pressing Enter in the code box.
    ''' </summary>
    Private Sub ButtonAdd_Click(sender As System.Object, e As System.EventArgs) Handles ButtonAdd.Click
        SqlText = "Select coalesce(HotItemQuantity,0) as Quantity from PRODUCT Where PRODUCT_CODE='" & Replace(TextBoxItemCode.Text, "'", "''") & "'"
        Dim tmpQuantity As String = GetSingleData("PRODUCT", "Quantity", SqlText)
        If tmpQuantity <> "" Then
            frmSales.TextBoxPreQuantity.Text = tmpQuantity
            frmSales.AddProductInList(TextBoxItemCode.Text)
        End If
    End Sub

    Private Sub InventoryHotItems_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        ' Drops both cached tables when the form is disposed.
        dsHotItems.Tables.Clear()
    End Sub
End Class
