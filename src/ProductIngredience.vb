' A Windows form for keeping rows of the PRODUCT table through the shared OleDb connection Conn.
' On load it fills the category and sales-unit combo boxes from distinct stored values, then lists
' every product through LoadDataP. LoadDataP refills the grid and copies the current grid row into
' the edit fields through LoadDataFromGrid. Typing a product code, or double-clicking a row header
' (which sets the code), reloads the grid for that exact code. Save validates the fields, then
' inserts a new row or, after confirmation, updates the existing one, and reloads the saved code.
' Editing unit cost, VAT or profit recomputes the sales price.
Imports System.Data.OleDb
Imports System.ComponentModel
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Public Class ProductIngredience
    ''' <summary>
    ''' Holds the result of the latest LoadDataP call and is replaced by a new DataSet on every
    ''' call.
    ''' </summary>
    Dim ProductDS As DataSet
    Dim SearchValue As String = ""
    Dim cmdSelect As OleDbCommand
    ''' <summary>
    ''' This DataSet and the adapter below are used only by the load handler for the combo queries,
    ''' and the handler empties the DataSet after each query.
    ''' </summary>
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    ''' <summary>
    ''' The sales price worked out from unit cost, VAT and profit.
    ''' </summary>
    Dim amount As Double

    Private Sub ProductIngredience_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Blank categories are filtered out, so the combo only offers real values; the combo is
        ' filled only when at least one row comes back.
        SqlText = "SELECT DISTINCT PRODUCT_CATEGORY FROM PRODUCT WHERE PRODUCT_CATEGORY <> ''"
        cmdSelect = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmdSelect
        da.Fill(ds, "PRODUCT")
        If ds.Tables("PRODUCT").Rows.Count > 0 Then
            PopulateCombo(cboCategory, ds, "PRODUCT", "PRODUCT_CATEGORY")
        End If
        ' Removing the table lets the next Fill into "PRODUCT" create a fresh table for the sales
        ' units instead of adding rows and a column to the category table.
        ds.Tables.Clear()

        SqlText = "SELECT DISTINCT PRODUCT_SALES_UNIT FROM PRODUCT WHERE PRODUCT_SALES_UNIT <> ''"
        cmdSelect = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmdSelect
        da.Fill(ds, "PRODUCT")
        If ds.Tables("PRODUCT").Rows.Count > 0 Then
            PopulateCombo(cboSalesUnit, ds, "PRODUCT", "PRODUCT_SALES_UNIT")
        End If
        ds.Tables.Clear()

        ' The shared SqlText is left holding the full product query; btnSave_Click builds its
        ' command from whatever SqlText holds at that moment.
        SqlText = "SELECT PRODUCT_CODE ,PRODUCT_NAME , PRODUCT_SALES_PRICE, PRODUCT_DESCRIPTION, PRODUCT_CATEGORY, PRODUCT_SALES_UNIT, PRODUCT_UNIT_COST, PRODUCT_VAT, PRODUCT_PROFIT, PRODUCT_ACTIVE, PRODUCT_REMARKS FROM PRODUCT"

        LoadDataP(SqlText)
        txtProductCode.Focus()

    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Dim UpdateSql As String
        Dim RecordCount As Integer


        ' The command starts with the current SqlText, but its CommandText is replaced by
        ' UpdateSql before it runs, so that starting text is never executed.
        Dim cmdInsert = New System.Data.OleDb.OleDbCommand(SqlText, Conn)

        If NotValidData() Then
            Exit Sub
        End If


        ' The code is passed with single quotes doubled, as for a SQL string literal.
        If NoRecordExists("PRODUCT", "PRODUCT_CODE", Replace(txtProductCode.Text, "'", "''"), "", "") Then

            ' OleDb binds ? placeholders by position, not by name, so the AddWithValue calls below
            ' must follow the column order of this statement; the entry date comes from getdate()
            ' and takes no parameter.
            UpdateSql = "INSERT INTO PRODUCT (PRODUCT_CODE, PRODUCT_NAME, PRODUCT_DESCRIPTION, PRODUCT_CATEGORY, PRODUCT_SALES_UNIT, PRODUCT_UNIT_COST, PRODUCT_VAT,PRODUCT_PROFIT,PRODUCT_SALES_PRICE,PRODUCT_ACTIVE,PRODUCT_REMARKS,PRODUCT_ENTRY_DATE, PRODUCT_ENTRY_BY ) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, getdate(), ?)"

            cmdInsert.Parameters.AddWithValue("@PRODUCT_CODE", txtProductCode.Text)
            cmdInsert.Parameters.AddWithValue("@PRODUCT_NAME", TextBoxProductName.Text)
            cmdInsert.Parameters.AddWithValue("@PRODUCT_DESCRIPTION", TextBoxDescription.Text)
            cmdInsert.Parameters.AddWithValue("@PRODUCT_CATEGORY", cboCategory.Text)
            cmdInsert.Parameters.AddWithValue("@PRODUCT_SALES_UNIT", cboSalesUnit.Text)
            ' NotValidData has already checked these four fields with IsNumeric before CDec
            ' converts them.
            cmdInsert.Parameters.AddWithValue("@PRODUCT_UNIT_COST", CDec(TextBoxUnitCost.Text))
            cmdInsert.Parameters.AddWithValue("@PRODUCT_VAT", CDec(TextBoxVAT.Text))
            cmdInsert.Parameters.AddWithValue("@PRODUCT_PROFIT", CDec(TextBoxProfit.Text))
            cmdInsert.Parameters.AddWithValue("@PRODUCT_SALES_PRICE", CDec(TextBoxSalesPrice.Text))
            ' CStr of the Boolean stores the text "True" or "False".
            cmdInsert.Parameters.AddWithValue("@PRODUCT_ACTIVE", CStr(CheckBoxActive.Checked))
            cmdInsert.Parameters.AddWithValue("@PRODUCT_REMARKS", TextBoxRemarks.Text)
            cmdInsert.Parameters.AddWithValue("@PRODUCT_ENTRY_BY", CStr(UserName))

        Else
            Dim iReply As DialogResult
            ' Answering No leaves the stored row untouched and writes nothing.
            iReply = MessageBox.Show("Company Title already exists, do you want to overwrite?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            If iReply = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            ' PRODUCT_CODE is the last placeholder because it belongs to the WHERE clause, so its
            ' parameter is added last.
            UpdateSql = "UPDATE PRODUCT SET " _
                    & "PRODUCT_NAME = ? , " _
                    & "PRODUCT_DESCRIPTION = ? , " _
                    & "PRODUCT_CATEGORY = ? , " _
                    & "PRODUCT_SALES_UNIT = ? , " _
                    & "PRODUCT_UNIT_COST = ? , " _
                    & "PRODUCT_VAT = ? , " _
                    & "PRODUCT_PROFIT = ? , " _
                    & "PRODUCT_SALES_PRICE = ? , " _
                    & "PRODUCT_ACTIVE = ? , " _
                    & "PRODUCT_REMARKS = ?, " _
                    & "PRODUCT_ENTRY_DATE = getdate() , " _
                    & "PRODUCT_ENTRY_BY = ? " _
                    & "WHERE  PRODUCT_CODE = ?"

            cmdInsert.Parameters.AddWithValue("@PRODUCT_NAME", TextBoxProductName.Text)
            cmdInsert.Parameters.AddWithValue("@PRODUCT_DESCRIPTION", TextBoxDescription.Text)
            cmdInsert.Parameters.AddWithValue("@PRODUCT_CATEGORY", cboCategory.Text)
            cmdInsert.Parameters.AddWithValue("@PRODUCT_SALES_UNIT", cboSalesUnit.Text)
            cmdInsert.Parameters.AddWithValue("@PRODUCT_UNIT_COST", CDec(TextBoxUnitCost.Text))
            cmdInsert.Parameters.AddWithValue("@PRODUCT_VAT", CDec(TextBoxVAT.Text))
            cmdInsert.Parameters.AddWithValue("@PRODUCT_PROFIT", CDec(TextBoxProfit.Text))
            cmdInsert.Parameters.AddWithValue("@PRODUCT_SALES_PRICE", CDec(TextBoxSalesPrice.Text))
            cmdInsert.Parameters.AddWithValue("@PRODUCT_ACTIVE", CStr(CheckBoxActive.Checked))
            cmdInsert.Parameters.AddWithValue("@PRODUCT_REMARKS", TextBoxRemarks.Text)
            cmdInsert.Parameters.AddWithValue("@PRODUCT_ENTRY_BY", CStr(UserName))
            cmdInsert.Parameters.AddWithValue("@PRODUCT_CODE", txtProductCode.Text)
        End If


        cmdInsert.CommandType = CommandType.Text
        cmdInsert.CommandText = UpdateSql

        ' The connection is closed on both the success path and the error path; on an error the
        ' message is shown and nothing is reloaded.
        Conn.Open()
        Try

            RecordCount = cmdInsert.ExecuteNonQuery()

        Catch ex As Exception

            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub

        End Try
        Conn.Close()

        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)


        ' After a successful save the grid is reloaded with just the saved code, and LoadDataP
        ' then refills the edit fields from that row.
        SearchValue = txtProductCode.Text
        SqlText = "SELECT PRODUCT_CODE ,PRODUCT_NAME , PRODUCT_SALES_PRICE, PRODUCT_DESCRIPTION, PRODUCT_CATEGORY, PRODUCT_SALES_UNIT, PRODUCT_UNIT_COST, PRODUCT_VAT, PRODUCT_PROFIT, PRODUCT_ACTIVE, PRODUCT_REMARKS FROM PRODUCT WHERE PRODUCT_CODE = '" & Replace(Trim(txtProductCode.Text), "'", "''") & "'"
        LoadDataP(SqlText)

    End Sub
    ''' <summary>
    ''' Returns True at the first failing check, after showing its message and focusing that
    ''' control, so only one problem is reported per save; the checks run in on-screen field order.
    ''' Trim makes a field holding only spaces count as empty, and IsNumeric rejects empty numeric
    ''' fields.
    ''' </summary>
    Private Function NotValidData() As Boolean
        ' Conditions for not valid data.
        If Trim(txtProductCode.Text) = "" Then
            MessageBox.Show("Provide product code", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            txtProductCode.Focus()
            Return True
        End If


        If Trim(TextBoxProductName.Text) = "" Then
            MessageBox.Show("Provide product name", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxProductName.Focus()
            Return True
        End If


        If Trim(cboCategory.Text) = "" Then
            MessageBox.Show("Provide product category", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            cboCategory.Focus()
            Return True
        End If

        If Trim(cboSalesUnit.Text) = "" Then
            MessageBox.Show("Provide unit", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            cboSalesUnit.Focus()
            Return True
        End If

        If Not IsNumeric(TextBoxUnitCost.Text) Then
            MessageBox.Show("Provide proper unit cost", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxUnitCost.Focus()
            Return True
        End If

        If Not IsNumeric(TextBoxVAT.Text) Then
            MessageBox.Show("Provide VAT", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxVAT.Focus()
            Return True
        End If

        If Not IsNumeric(TextBoxProfit.Text) Then
            MessageBox.Show("Provide profit margin", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxProfit.Focus()
            Return True
        End If


        If Not IsNumeric(TextBoxSalesPrice.Text) Then
            MessageBox.Show("Provide sales price", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxSalesPrice.Focus()
            Return True
        End If


        Return False
    End Function

    ''' <summary>
    ''' The SqlText parameter and the local da and cmdSelect hide the class members of the same
    ''' names, so this method never changes the objects the load handler uses.
    ''' </summary>
    Private Sub LoadDataP(ByVal SqlText As String)
        'load Dataset from database

        Dim da As OleDbDataAdapter
        Dim cmdSelect As OleDbCommand

        da = New OleDbDataAdapter
        cmdSelect = New OleDbCommand(SqlText, Conn)

        ProductDS = New DataSet
        da.SelectCommand = cmdSelect
        ' Fill opens and closes Conn itself when it is closed, so no explicit Open is needed here.
        da.Fill(ProductDS, "PRODUCT")


        ' The grid is filled by hand rather than bound; its columns use shorter names than the
        ' table (DESCRIPTION for PRODUCT_DESCRIPTION, and so on), and counter always equals i.
        DataGridView1.Rows.Clear()

        Dim t As DataTable
        t = ProductDS.Tables("PRODUCT")
        Dim counter As Integer = 0
        For i As Integer = 0 To t.Rows.Count - 1
            DataGridView1.Rows.Add()
            DataGridView1("PRODUCT_CODE", counter).Value = t.Rows(i)("PRODUCT_CODE")
            DataGridView1("PRODUCT_NAME", counter).Value = t.Rows(i)("PRODUCT_NAME")
            DataGridView1("DESCRIPTION", counter).Value = t.Rows(i)("PRODUCT_DESCRIPTION")
            DataGridView1("CATEGORY", counter).Value = t.Rows(i)("PRODUCT_CATEGORY")
            DataGridView1("SALES_UNIT", counter).Value = t.Rows(i)("PRODUCT_SALES_UNIT")
            DataGridView1("UNIT_COST", counter).Value = t.Rows(i)("PRODUCT_UNIT_COST")
            DataGridView1("VAT", counter).Value = t.Rows(i)("PRODUCT_VAT")
            DataGridView1("PROFIT", counter).Value = t.Rows(i)("PRODUCT_PROFIT")
            DataGridView1("SALES_PRICE", counter).Value = t.Rows(i)("PRODUCT_SALES_PRICE")
            DataGridView1("ACTIVE", counter).Value = t.Rows(i)("PRODUCT_ACTIVE")
            DataGridView1("REMARKS", counter).Value = t.Rows(i)("PRODUCT_REMARKS")
            counter = counter + 1
        Next
        t = Nothing

        ' With no rows the edit fields keep whatever they held before, so typing a new code leaves
        ' the last product's details in place to edit.
        If ProductDS.Tables("PRODUCT").Rows.Count > 0 Then

            LoadDataFromGrid()

        End If

    End Sub
    ''' <summary>
    ''' Copies the grid's current row into the edit fields; the product code is not copied, so
    ''' txtProductCode.TextChanged is not raised and no reload loop starts.
    ''' </summary>
    Private Sub LoadDataFromGrid()

        Dim CurrentRow As Integer
        CurrentRow = Me.DataGridView1.CurrentRow.Index
        With Me.DataGridView1

            TextBoxProductName.Text = .Item("PRODUCT_NAME", CurrentRow).Value
            ' Convert.ToString turns a DBNull description or remark into an empty string.
            TextBoxDescription.Text = Convert.ToString(.Item("DESCRIPTION", CurrentRow).Value)
            cboCategory.Text = .Item("CATEGORY", CurrentRow).Value
            cboSalesUnit.Text = .Item("SALES_UNIT", CurrentRow).Value
            ' Each of these three assignments raises its TextChanged handler and recomputes the
            ' sales price; because the stored sales price is assigned afterwards, the stored value
            ' is what ends up shown.
            TextBoxUnitCost.Text = .Item("UNIT_COST", CurrentRow).Value
            TextBoxVAT.Text = .Item("VAT", CurrentRow).Value
            TextBoxProfit.Text = .Item("PROFIT", CurrentRow).Value
            TextBoxSalesPrice.Text = .Item("SALES_PRICE", CurrentRow).Value
            CheckBoxActive.Checked = .Item("ACTIVE", CurrentRow).Value
            TextBoxRemarks.Text = Convert.ToString(.Item("REMARKS", CurrentRow).Value)
        End With

    End Sub

    ''' <summary>
    ''' Runs on every change to the product code box, so each keystroke re-queries the table. Empty
    ''' text lists all products; otherwise only an exact match on the trimmed code is returned, with
    ''' quotes doubled. For example, typing "AB" queries for "A" and then for "AB", and each query
    ''' shows rows only when a product has exactly that code.
    ''' </summary>
    Private Sub txtCompanyTitle_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProductCode.TextChanged

        If txtProductCode.Text = "" Then
            SqlText = "SELECT PRODUCT_CODE ,PRODUCT_NAME , PRODUCT_SALES_PRICE, PRODUCT_DESCRIPTION, PRODUCT_CATEGORY, PRODUCT_SALES_UNIT, PRODUCT_UNIT_COST, PRODUCT_VAT, PRODUCT_PROFIT, PRODUCT_ACTIVE, PRODUCT_REMARKS FROM PRODUCT"
        Else
            SqlText = "SELECT PRODUCT_CODE ,PRODUCT_NAME , PRODUCT_SALES_PRICE, PRODUCT_DESCRIPTION, PRODUCT_CATEGORY, PRODUCT_SALES_UNIT, PRODUCT_UNIT_COST, PRODUCT_VAT, PRODUCT_PROFIT, PRODUCT_ACTIVE, PRODUCT_REMARKS FROM PRODUCT WHERE PRODUCT_CODE = '" & Replace(Trim(txtProductCode.Text), "'", "''") & "'"

        End If

        LoadDataP(SqlText)

    End Sub

    ''' <summary>
    ''' Uses the row of the current cell. A DBNull code does nothing; any other code is written into
    ''' txtProductCode, whose TextChanged handler then reloads the grid and the edit fields.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick

        Dim DataGridView1CurrentCell As DataGridViewCell
        DataGridView1CurrentCell = Me.DataGridView1.CurrentCell

        If IsDBNull(Me.DataGridView1.Item("PRODUCT_CODE", DataGridView1CurrentCell.RowIndex).Value) Then
            Exit Sub
        Else
            Me.txtProductCode.Text = Me.DataGridView1.Item("PRODUCT_CODE", DataGridView1CurrentCell.RowIndex).Value
        End If

    End Sub


    ''' <summary>
    ''' The button text turns red while the pointer is over it and back to black when the pointer
    ''' leaves.
    ''' </summary>
    Private Sub btnSave_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.MouseHover
        btnSave.ForeColor = Color.Red
    End Sub
    Private Sub btnSave_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.MouseLeave
        btnSave.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' VAT and profit are both percentages of the unit cost and are added, not compounded: cost
    ''' 100, VAT 15, profit 20 gives 100 + 15 + 20 = 135. Val reads only a leading number and gives
    ''' 0 for text with none, so a blank field counts as zero. Any sales price typed by hand is
    ''' overwritten.
    ''' </summary>
    Private Sub TextBoxUnitCost_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxUnitCost.TextChanged

        amount = Val(TextBoxUnitCost.Text) + (Val(TextBoxUnitCost.Text) * Val(TextBoxVAT.Text) / 100) + (Val(TextBoxUnitCost.Text) * Val(TextBoxProfit.Text) / 100)
        TextBoxSalesPrice.Text = amount

    End Sub

    ''' <summary>
    ''' Same formula as for unit cost, so a change to any of the three inputs gives the same price.
    ''' </summary>
    Private Sub TextBoxVAT_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxVAT.TextChanged

        amount = Val(TextBoxUnitCost.Text) + (Val(TextBoxUnitCost.Text) * Val(TextBoxVAT.Text) / 100) + (Val(TextBoxUnitCost.Text) * Val(TextBoxProfit.Text) / 100)
        TextBoxSalesPrice.Text = amount

    End Sub

    ''' <summary>
    ''' Same formula again, run when the profit percentage changes.
    ''' </summary>
    Private Sub TextBoxProfit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxProfit.TextChanged

        amount = Val(TextBoxUnitCost.Text) + (Val(TextBoxUnitCost.Text) * Val(TextBoxVAT.Text) / 100) + (Val(TextBoxUnitCost.Text) * Val(TextBoxProfit.Text) / 100)
        TextBoxSalesPrice.Text = amount

    End Sub

    ''' <summary>
    ''' The print button uses the same red-on-hover, black-on-leave colouring as the save button.
    ''' </summary>
    Private Sub ButtonPrint_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPrint.MouseHover
        ButtonPrint.ForeColor = Color.Red
    End Sub
    Private Sub ButtonPrint_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPrint.MouseLeave
        ButtonPrint.ForeColor = Color.Black
    End Sub

End Class
