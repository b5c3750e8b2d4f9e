' Fills a product pick-list grid (DataGridView2) from the cached spStockStatus table in dsSales
' and hands one chosen product row to selecteditems. A product can be found by the exact name
' picked in a combo box or by a partial match typed in a search box, and it is chosen by
' double-click or, for an exact name, automatically. Typing a track number of eight or more
' characters loads that patient's name, address and referring doctor into the customer fields,
' then adds each prescribed medicine found in Product through AddProductInList. The queries share
' the form-level SqlText, cmd, da and Conn. DisplayStatus, currentRowNumber and LastPosition
' decide when lookups run and where focus returns in the sales grid DataGridView1.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports DicomImageViewer
Imports System.Data.SqlClient
Imports System.Windows.Forms
Partial Public Class SalesLotWise
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the row of the grid's current cell, not e.RowIndex. It passes 23 values to
    ''' selecteditems by position, so their order must match that method's parameters. Rows filled
    ''' by the search box leave the six quantity and price tier columns unset, so those arguments
    ''' arrive as Nothing.
    ''' </summary>
    Private Sub DataGridView2_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick
        Dim oCurrentCell As DataGridViewCell = DataGridView2.CurrentCell
        If IsDBNull(DataGridView2("PRODUCT_CODE", oCurrentCell.RowIndex).Value) OrElse DataGridView2("PRODUCT_CODE", oCurrentCell.RowIndex).Value Is Nothing Then
            Exit Sub
        End If
        selecteditems(DataGridView2("PRODUCT_CODE", oCurrentCell.RowIndex).Value, DataGridView2("PRODUCT_NAME", oCurrentCell.RowIndex).Value, DataGridView2("PRODUCT_SALES_PRICE", oCurrentCell.RowIndex).Value, DataGridView2("PRODUCT_SAVINGS", oCurrentCell.RowIndex).Value, DataGridView2("OfferFrom", oCurrentCell.RowIndex).Value, DataGridView2("OfferTo", oCurrentCell.RowIndex).Value, DataGridView2("OfferDetails", oCurrentCell.RowIndex).Value, DataGridView2("PRODICT_RED_LEVEL", oCurrentCell.RowIndex).Value, DataGridView2("Product_Unit_cost", oCurrentCell.RowIndex).Value, DataGridView2("STOCK", oCurrentCell.RowIndex).Value, DataGridView2("ProductQuantity1p", oCurrentCell.RowIndex).Value, DataGridView2("ProductPrice1p", oCurrentCell.RowIndex).Value, DataGridView2("ProductQuantity2p", oCurrentCell.RowIndex).Value, DataGridView2("ProductPrice2p", oCurrentCell.RowIndex).Value, DataGridView2("ProductQuantity3p", oCurrentCell.RowIndex).Value, DataGridView2("ProductPrice3p", oCurrentCell.RowIndex).Value, DataGridView2("ProductQuantity4p", oCurrentCell.RowIndex).Value, DataGridView2("ProductPrice4p", oCurrentCell.RowIndex).Value, DataGridView2("ProductQuantity5p", oCurrentCell.RowIndex).Value, DataGridView2("ProductPrice5p", oCurrentCell.RowIndex).Value, DataGridView2("ProductQuantity6p", oCurrentCell.RowIndex).Value, DataGridView2("ProductPrice6p", oCurrentCell.RowIndex).Value, DataGridView2("ProductVatP", oCurrentCell.RowIndex).Value)

    End Sub

    ''' <summary>
    ''' DisplayStatus is 0 while ButtonRefreshSaleList_Click reloads stock, and selection changes
    ''' are ignored then. The name is the text before the first " #". For "Paracetamol 500 # 12",
    ''' InStr gives 16 and Mid keeps the first 15 characters, "Paracetamol 500". Text without " #"
    ''' gives a length of -1, which Mid rejects with an exception that this handler does not catch.
    ''' </summary>
    Private Sub ComboBoxItemName_SelectedIndexChanged(sender As Object, e As EventArgs)
        If DisplayStatus = 0 Then Exit Sub
        If ComboBoxItemName.Text = "" Then Exit Sub
        getItem(Mid(ComboBoxItemName.Text, 1, InStr(ComboBoxItemName.Text, " #") - 1).Trim)
    End Sub
    Sub getItem(ItemName As String)
        Try
            ' Exact name match against the cached table. Apostrophes are doubled so that a name
            ' such as O'Brien stays a valid DataTable filter expression.
            Dim row() As DataRow = dsSales.Tables("spStockStatus").Select("PRODUCT_NAME='" & ItemName.Replace("'", "''") & "'")
            DataGridView2.Rows.Clear()
            ' c always equals i here; it is the index of the grid row just added.
            Dim c As Integer = 0
            For i As Integer = 0 To row.Length - 1
                DataGridView2.Rows.Add()
                DataGridView2("PRODUCT_CODE", c).Value = row(i)("PRODUCT_CODE")
                DataGridView2("PRODUCT_NAME", c).Value = row(i)("PRODUCT_NAME")
                DataGridView2("STOCK", c).Value = row(i)("PRODUCT_STOCK_IN_HAND")
                DataGridView2("PRODUCT_SALES_PRICE", c).Value = row(i)("PRODUCT_SALES_PRICE")
                DataGridView2("PRODICT_RED_LEVEL", c).Value = row(i)("PRODICT_RED_LEVEL")
                DataGridView2("PRODUCT_SAVINGS", c).Value = row(i)("PRODUCT_SAVINGS")
                DataGridView2("OfferFrom", c).Value = row(i)("OfferFrom")
                DataGridView2("OfferTo", c).Value = row(i)("OfferTo")
                DataGridView2("OfferDetails", c).Value = row(i)("OfferDetails")
                DataGridView2("Product_Unit_cost", c).Value = row(i)("Product_Unit_cost")
                DataGridView2("PRODUCT_STYLE", c).Value = row(i)("PRODUCT_STYLE")
                DataGridView2("PRODUCT_MODEL", c).Value = row(i)("PRODUCT_MODEL")
                DataGridView2("PRODUCT_CATEGORY", c).Value = row(i)("PRODUCT_CATEGORY")

                DataGridView2("ProductVatP", c).Value = row(i)("PRODUCT_VAT")
                ' Each Price column holds the tier total, quantity times unit price. For example,
                ' ProductQuantity1 = 10 and ProductPrice1 = 2.5 give 25.
                DataGridView2("ProductQuantity1p", c).Value = Val(row(i)("ProductQuantity1"))
                DataGridView2("ProductPrice1p", c).Value = Val(row(i)("ProductQuantity1")) * Val(row(i)("ProductPrice1"))
                DataGridView2("ProductQuantity2p", c).Value = Val(row(i)("ProductQuantity2"))
                DataGridView2("ProductPrice2p", c).Value = Val(row(i)("ProductQuantity2")) * Val(row(i)("ProductPrice2"))
                DataGridView2("ProductQuantity3p", c).Value = Val(row(i)("ProductQuantity3"))
                DataGridView2("ProductPrice3p", c).Value = Val(row(i)("ProductQuantity3")) * Val(row(i)("ProductPrice3"))
                DataGridView2("ProductQuantity4p", c).Value = Val(row(i)("ProductQuantity4"))
                DataGridView2("ProductPrice4p", c).Value = Val(row(i)("ProductQuantity4")) * Val(row(i)("ProductPrice4"))
                DataGridView2("ProductQuantity5p", c).Value = Val(row(i)("ProductQuantity5"))
                DataGridView2("ProductPrice5p", c).Value = Val(row(i)("ProductQuantity5")) * Val(row(i)("ProductPrice5"))
                DataGridView2("ProductQuantity6p", c).Value = Val(row(i)("ProductQuantity6"))
                DataGridView2("ProductPrice6p", c).Value = Val(row(i)("ProductQuantity6")) * Val(row(i)("ProductPrice6"))

                ' The labels are overwritten on every pass, so after the loop they show the tiers
                ' of the last matching row only. N2 formats 25 as "25.00".
                LabelProductQuantity1.Text = Val(row(i)("ProductQuantity1"))
                LabelProductPrice1.Text = Val(Val(row(i)("ProductQuantity1")) * Val(row(i)("ProductPrice1"))).ToString("N2")
                LabelProductQuantity2.Text = Val(row(i)("ProductQuantity2"))
                LabelProductPrice2.Text = Val(Val(row(i)("ProductQuantity2")) * Val(row(i)("ProductPrice2"))).ToString("N2")
                LabelProductQuantity3.Text = Val(row(i)("ProductQuantity3"))
                LabelProductPrice3.Text = Val(Val(row(i)("ProductQuantity3")) * Val(row(i)("ProductPrice3"))).ToString("N2")
                LabelProductQuantity4.Text = Val(row(i)("ProductQuantity4"))
                LabelProductPrice4.Text = Val(Val(row(i)("ProductQuantity4")) * Val(row(i)("ProductPrice4"))).ToString("N2")
                LabelProductQuantity5.Text = Val(row(i)("ProductQuantity5"))
                LabelProductPrice5.Text = Val(Val(row(i)("ProductQuantity5")) * Val(row(i)("ProductPrice5"))).ToString("N2")
                LabelProductQuantity6.Text = Val(row(i)("ProductQuantity6"))
                LabelProductPrice6.Text = Val(Val(row(i)("ProductQuantity6")) * Val(row(i)("ProductPrice6"))).ToString("N2")
                ' The offer is highlighted only while the current time is strictly between
                ' OfferFrom and OfferTo. A row missing either date is not highlighted.
                If Not IsDBNull(row(i)("OfferFrom")) AndAlso Not IsDBNull(row(i)("OfferTo")) AndAlso CDate(row(i)("OfferFrom")) < Now AndAlso CDate(row(i)("OfferTo")) > Now Then
                    DataGridView2.Rows(c).DefaultCellStyle.BackColor = Color.LightCyan
                End If
                c += 1
            Next
            ' Only the first match is selected automatically. Here the offer dates are passed as
            ' text, and the tier totals multiply the raw column values without Val.
            If row.Length > 0 Then
                selecteditems(row(0)("PRODUCT_CODE"), row(0)("PRODUCT_NAME"), row(0)("PRODUCT_SALES_PRICE"), row(0)("PRODUCT_SAVINGS"), Convert.ToString(row(0)("OfferFrom")), Convert.ToString(row(0)("OfferTo")), row(0)("OfferDetails"), row(0)("PRODICT_RED_LEVEL"), row(0)("Product_Unit_cost"), row(0)("PRODUCT_STOCK_IN_HAND"), row(0)("ProductQuantity1"), row(0)("ProductPrice1") * row(0)("ProductQuantity1"), row(0)("ProductQuantity2"), row(0)("ProductPrice2") * row(0)("ProductQuantity2"), row(0)("ProductQuantity3"), row(0)("ProductPrice3") * row(0)("ProductQuantity3"), row(0)("ProductQuantity4"), row(0)("ProductPrice4") * row(0)("ProductQuantity4"), row(0)("ProductQuantity5"), row(0)("ProductPrice5") * row(0)("ProductQuantity5"), row(0)("ProductQuantity6"), row(0)("ProductPrice6") * row(0)("ProductQuantity6"), row(0)("PRODUCT_VAT"))
            End If
            ' Moves the sales grid to the QTY cell of currentRowNumber and opens it for editing.
            ' The first five characters are selected, so typing replaces the quantity at once. The
            ' cast to TextBox needs QTY to be a text box column.
            DataGridView1.CurrentCell = DataGridView1("QTY", currentRowNumber)
            DataGridView1.BeginEdit(False)
            Dim txt As TextBox = DataGridView1.EditingControl
            txt.SelectionStart = 0
            txt.SelectionLength = 5
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' DisplayStatus is held at 0 while the filter combos are cleared and UpdateStock runs, so
    ''' handlers that check it do nothing until it is set back to 1.
    ''' </summary>
    Private Sub ButtonRefreshSaleList_Click(sender As Object, e As EventArgs) Handles ButtonRefreshSaleList.Click
        DisplayStatus = 0
        ComboBoxProductModel.Text = ""
        ComboBoxProductCategory.Text = ""
        UpdateStock()
        DisplayStatus = 1
    End Sub

    Private Sub ButtonStockStatus_Click(sender As Object, e As EventArgs) Handles ButtonStockStatus.Click
        Dim f As New FormGeneralSearch()
        ' The query lists active products whose stock in hand has fallen below their reorder
        ' level.
        f.PassQuery("select Product_Code, Product_Name, PRODUCT_STOCK_IN_HAND, PRODUCT_REORDER_LEVEL from product Where PRODUCT_REORDER_LEVEL>PRODUCT_STOCK_IN_HAND and PRODUCT_ACTIVE = 1")


    End Sub

    Private Sub CheckBoxPrintChallan_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxPrintChallan.CheckedChanged
        ' Checking the box empties the challan number field, and unchecking it puts back the
        ' "Challan Number" text.
        TextBoxChallanNumber.Text = IIf(CheckBoxPrintChallan.Checked, "", "Challan Number")
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' Fewer than two characters empties the grid without searching, which keeps very broad
        ' matches out.
        If Len(TextBoxSearchValue.Text) < 2 Then
            DataGridView2.Rows.Clear()
            Exit Sub
        End If

        ' The column searched is the grid column at index col, so that column's name must also
        ' exist in spStockStatus. The pattern has wildcards on both sides, so "para" matches
        ' "Paracetamol". This fill sets no tier columns and does not call selecteditems.
        Dim row() As DataRow = dsSales.Tables("spStockStatus").Select(DataGridView2.Columns(col).Name & " like '%" & TextBoxSearchValue.Text.Replace("'", "''") & "%'")
        Dim c As Integer = 0
        With DataGridView2
            .Rows.Clear()
            For i As Integer = 0 To row.Length - 1
                .Rows.Add()
                .Item("PRODUCT_CODE", c).Value = row(i)("PRODUCT_CODE")
                .Item("PRODUCT_NAME", c).Value = row(i)("PRODUCT_NAME")
                .Item("STOCK", c).Value = row(i)("PRODUCT_STOCK_IN_HAND")
                .Item("PRODUCT_SALES_PRICE", c).Value = row(i)("PRODUCT_SALES_PRICE")
                .Item("PRODICT_RED_LEVEL", c).Value = row(i)("PRODICT_RED_LEVEL")
                .Item("PRODUCT_SAVINGS", c).Value = row(i)("PRODUCT_SAVINGS")
                .Item("Product_Unit_cost", c).Value = row(i)("Product_Unit_cost")
                .Item("ProductVatP", c).Value = row(i)("PRODUCT_VAT")
                .Item("OfferFrom", c).Value = row(i)("OfferFrom")
                .Item("OfferTo", c).Value = row(i)("OfferTo")
                .Item("OfferDetails", c).Value = row(i)("OfferDetails")
                .Item("PRODUCT_STYLE", c).Value = row(i)("PRODUCT_STYLE")
                .Item("PRODUCT_MODEL", c).Value = row(i)("PRODUCT_MODEL")
                .Item("PRODUCT_CATEGORY", c).Value = row(i)("PRODUCT_CATEGORY")


                If Not IsDBNull(row(i)("OfferFrom")) AndAlso Not IsDBNull(row(i)("OfferTo")) AndAlso CDate(row(i)("OfferFrom")) < Now AndAlso CDate(row(i)("OfferTo")) > Now Then
                    DataGridView2.Rows(c).DefaultCellStyle.BackColor = Color.LightCyan
                End If
                c += 1
            Next
        End With
    End Sub

    Private Sub TextBoxTrackNumber_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTrackNumber.TextChanged
        ' The lookup starts at eight characters and runs again on every later keystroke.
        If Len(TextBoxTrackNumber.Text) > 7 Then

            ' The query shows the name as "Name (TrackNumber)" and removes the "Ward: Bed: Cabin:"
            ' line plus CR LF from the joined address. An unknown referring doctor becomes an
            ' empty string. OleDb parameters are positional "?" markers, so only the order of
            ' AddWithValue calls matters, not the name.
            SqlText = "select TrackNumber, PatientName + ' (' + TrackNumber + ')' as PatientName, replace(PatientAddressLine1 + PatientAddressLine2,'Ward: Bed: Cabin:'+char(13)+char(10),'') as PatientAddress, coalesce((select Doctor_name from DoctorSetup where Doctor_Code=r.ReferredBy),'') as ReferredBy from Registration as r inner join Patient as p on r.PatientID=p.patientID Where TrackNumber=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", TextBoxTrackNumber.Text)
            da.SelectCommand = cmd

            ' Fill adds rows to an existing table, so the table is cleared first, otherwise
            ' Rows(0) could be an earlier customer.
            If Not dsSales.Tables("SelectedCustomer") Is Nothing Then dsSales.Tables("SelectedCustomer").Clear()
            da.Fill(dsSales, "SelectedCustomer")
            ' When no registration matches, the customer fields keep whatever they held before.
            If dsSales.Tables("SelectedCustomer").Rows.Count = 0 Then Exit Sub
            CustomerId = dsSales.Tables("SelectedCustomer").Rows(0)("TrackNumber")
            TextBoxCustomerName.Text = dsSales.Tables("SelectedCustomer").Rows(0)("PatientName")
            TextBoxCustomerAddress.Text = dsSales.Tables("SelectedCustomer").Rows(0)("PatientAddress")
            TextBoxRemarks.Text = dsSales.Tables("SelectedCustomer").Rows(0)("ReferredBy")
            ' Prescribed medicines are added only after a registration row has been found and the
            ' customer fields have been filled.
            getPrescribedMedicine(TextBoxTrackNumber.Text)
        End If
    End Sub

    Private Sub getPrescribedMedicine(trackno As String)
        Try
            ' A prescription is identified by doctor code, date and time together. The join uses
            ' all three, then the result is filtered by track number.
            SqlText = "select MedicineName from DoctorPrescribedMedicine m inner join DoctorPrescription p on m.DoctorCode=p.DoctorCode and m.PrescriptionDate=p.PrescriptionDate and m.PrescriptionTime=p.PrescriptionTime Where TrackNumber=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", trackno)
            da.SelectCommand = cmd

            If Not dsSales.Tables("PrescribedMedicine") Is Nothing Then dsSales.Tables("PrescribedMedicine").Clear()
            da.Fill(dsSales, "PrescribedMedicine")
            For i As Integer = 0 To dsSales.Tables("PrescribedMedicine").Rows.Count - 1
                ' Each medicine name is trimmed and matched exactly against Product, and the first
                ' hit is taken. Names with no matching product return an empty code and are
                ' skipped without notice.
                productcode = GetSingleData("Product", "Product_Code", "Select top 1 Product_Code from Product Where PRODUCT_NAME='" & dsSales.Tables("PrescribedMedicine").Rows(i)("MedicineName").Trim.Replace("'", "''") & "'")
                If productcode = "" Then
                Else
                    AddProductInList(productcode)
                End If
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, mazedatech)
        End Try

    End Sub
    ''' <summary>
    ''' Enter sends the cashier back to the entry box recorded in LastPosition: the name combo when
    ''' it is 0, otherwise the manual item code box. The box is cleared first.
    ''' </summary>
    Private Sub DataGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If LastPosition = 0 Then
                ComboBoxItemName.Text = ""
                ComboBoxItemName.Focus()
            Else
                TextBoxItemCodeManual.Text = ""
                TextBoxItemCodeManual.Focus()
            End If
        End If
    End Sub

    Private Sub ButtonAddForm_Click(sender As Object, e As EventArgs) Handles ButtonAddForm.Click
        ' Opens another independent SalesLotWise under the same MDI parent, so a second sale can
        ' be keyed while this one stays open.
        Dim f As New SalesLotWise
        f.MdiParent = Me.MdiParent
        f.Show()
    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Moves this form behind the others without closing it, so its unfinished sale is kept.
        Me.SendToBack()
    End Sub

End Class
