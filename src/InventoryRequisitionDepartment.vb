Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' Product requisition of a department (ComboBoxDepartment). Prepare saves a new requisition with
''' its items and the status shown (Pending). Check and Approve (Save hidden, status open) load one
''' of the department's requisitions with Search; Update records its status and the checker or
''' approver whose box is filled. Management authorization and the transfer screen read these rows.
''' </summary>
Public Class InventoryRequisitionDepartment

    ''' <summary>
    ''' ButtonSave.Visible, as it stands when the form is shown, picks the mode. When it is visible,
    ''' the grid is editable and can take new rows. When it is hidden, Update appears and the grid
    ''' is read-only.
    ''' </summary>
    Private Sub InventoryRequisitionDepartment_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ButtonUpdate.Visible = Not ButtonSave.Visible
        DataGridView1.ReadOnly = Not ButtonSave.Visible
        DataGridView1.AllowUserToAddRows = ButtonSave.Visible
        ' ItemName is filled only by the product lookup in CellEndEdit, so it stays read-only even
        ' while preparing.
        DataGridView1.Columns("ItemName").ReadOnly = True
        ' Prepared-by is filled only when preparing and only if the box is empty, so a value
        ' already there is kept. It is the user name and the full name joined by "#".
        If ButtonSave.Visible AndAlso TextBoxRequisitionPreparedBy.Text = "" Then
            TextBoxRequisitionPreparedBy.Text = UserName & "#" & UserFullName
            TextBoxRequisitionPreparedByDesignation.Text = UserDesignation
        End If
    End Sub

    ''' <summary>
    ''' A typed product code brings its product name.
    ''' </summary>
    Private Sub DataGridView1_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        ' Only an edit in the InventoryCode column runs the lookup. Edits in other columns return
        ' at once.
        If e.ColumnIndex <> DataGridView1.Columns("InventoryCode").Index Then Exit Sub
        Try
            SqlText = "select PRODUCT_NAME from Product where PRODUCT_CODE=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@ProductCode", CStr(DataGridView1(e.ColumnIndex, e.RowIndex).Value))
            da.SelectCommand = cmd
            ' Fill appends to an existing table, so the shared table is cleared first. Without
            ' this, Rows(0) could be a product from an earlier lookup.
            If ds.Tables("RequisitionProduct") IsNot Nothing Then ds.Tables("RequisitionProduct").Clear()
            da.Fill(ds, "RequisitionProduct")
            ' An unknown code blanks the name instead of leaving the name that was there before.
            DataGridView1("ItemName", e.RowIndex).Value = If(ds.Tables("RequisitionProduct").Rows.Count > 0, ds.Tables("RequisitionProduct").Rows(0)("PRODUCT_NAME").ToString, "")
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        If NotValidData() Then Exit Sub
        ' The number is the two-digit year, month, day, hour, minute and second, which makes 12
        ' digits. Saves made within the same second get the same number.
        Dim RequisitionNumber As String = Now.ToString("yyMMddHHmmss")
        Dim SN As Integer = 0
        ' The master insert and one detail insert per item are joined with semicolons into one
        ' command text. One ExecuteNonQuery runs them all.
        SqlText = "insert into InventoryRequisitionMasterDepartment (RequisitionNumber, RequisitionFrom, RequisitionDate, RequisitionPreparedBy, RequisitionPreparedByDesignation, RequisitionStatus, RequisitionNote, EntryBy, EntryOn) values (?,?,?,?,?,?,?,?,getdate());"
        cmd = New OleDbCommand(SqlText, Conn)
        ' OleDb fills the ? placeholders by position, so parameter names are ignored. The order of
        ' the Add calls must match the column order in the SQL text, here and in each detail
        ' insert.
        cmd.Parameters.AddWithValue("@RequisitionNumber", RequisitionNumber)
        cmd.Parameters.AddWithValue("@RequisitionFrom", ComboBoxDepartment.Text)
        ' Only the date part is stored; the time of day is dropped.
        cmd.Parameters.Add("@RequisitionDate", OleDbType.Date).Value = DateTimePickerRequisitionDate.Value.Date
        cmd.Parameters.AddWithValue("@RequisitionPreparedBy", TextBoxRequisitionPreparedBy.Text)
        cmd.Parameters.AddWithValue("@RequisitionPreparedByDesignation", TextBoxRequisitionPreparedByDesignation.Text)
        cmd.Parameters.AddWithValue("@RequisitionStatus", ComboBoxRequisitionStatus.Text)
        cmd.Parameters.AddWithValue("@RequisitionNote", TextBoxRequisitionNote.Text)
        cmd.Parameters.AddWithValue("@EntryBy", UserName)
        For Each Row As DataGridViewRow In DataGridView1.Rows
            ' This uses the same skip rule as NotValidData: the new-row placeholder and rows with
            ' no code. So the rows saved are the rows that were validated.
            If Row.IsNewRow OrElse CStr(Row.Cells("InventoryCode").Value) = "" Then Continue For
            ' SN counts only saved rows. For example, if the second grid row has no code, the
            ' third grid row gets SN 2.
            SN += 1
            SqlText &= "insert into InventoryRequisitionDetailsDepartment (RequisitionNumber, RequisitionFrom, SN, InventoryCode, OrderQuantity) values (?,?,?,?,?);"
            cmd.Parameters.AddWithValue("@DetailNumber", RequisitionNumber)
            cmd.Parameters.AddWithValue("@DetailFrom", ComboBoxDepartment.Text)
            cmd.Parameters.AddWithValue("@SN", SN)
            cmd.Parameters.AddWithValue("@InventoryCode", CStr(Row.Cells("InventoryCode").Value))
            cmd.Parameters.AddWithValue("@OrderQuantity", Val(Row.Cells("OrderQuantity").Value))
        Next
        ' The command was built with the master insert alone. SqlText has since grown with the
        ' detail inserts, so the full text is set here.
        cmd.CommandText = SqlText
        ' On failure, ExecuteCommand has already shown the error. The number is not shown and Save
        ' stays enabled, and a retry makes a new number.
        If Not ExecuteCommand() Then Exit Sub
        TextBoxRequisitionNumber.Text = RequisitionNumber
        ' Disabling Save stops the same grid from being saved twice. Clear turns it back on.
        ButtonSave.Enabled = False
        MessageBox.Show("Requisition Saved.", belnelor)
    End Sub

    Private Sub ButtonSearch_Click(sender As Object, e As EventArgs) Handles ButtonSearch.Click
        Dim FormSearch As New FormGeneralSearch
        ' The shared pick value is reset so an earlier pick cannot load a requisition after this
        ' search.
        gSearchValue = ""
        FormSearch.Text = "Requisition_List_" & ComboBoxDepartment.Text
        ' Only this department's requisitions whose IsTransfered is null are listed, with the
        ' newest date first.
        FormSearch.PassQuery("select RequisitionNumber, RequisitionFrom, RequisitionDate, RequisitionPreparedBy, RequisitionStatus, RequisitionCheckedBy, RequisitionApprovedBy from InventoryRequisitionMasterDepartment where RequisitionFrom=? and IsTransfered is null order by RequisitionDate desc", ComboBoxDepartment.Text)
    End Sub

    Private Sub ButtonSearch_GotFocus(sender As Object, e As EventArgs) Handles ButtonSearch.GotFocus
        ' Appending "#" makes Split return at least one part. An empty value gives "" and nothing
        ' loads. A value such as "R1#Store" gives "R1".
        gSearchValue &= "#"
        Dim RequisitionNumber As String = gSearchValue.Split("#"c)(0)
        ' The value is reset at once, so focusing the button again does not reload.
        gSearchValue = ""
        If RequisitionNumber <> "" Then LoadRequisition(RequisitionNumber)
    End Sub

    Private Sub LoadRequisition(ByVal RequisitionNumber As String)
        Try
            ' The inner join returns no rows for a requisition without detail rows. The left join
            ' to Product keeps items whose code has no product, with an empty name. Items come
            ' back in SN order.
            SqlText = "select m.*, d.InventoryCode, d.OrderQuantity, p.PRODUCT_NAME from InventoryRequisitionMasterDepartment m inner join InventoryRequisitionDetailsDepartment d on m.RequisitionNumber=d.RequisitionNumber and m.RequisitionFrom=d.RequisitionFrom left outer join Product p on d.InventoryCode=p.PRODUCT_CODE where m.RequisitionNumber=? and m.RequisitionFrom=? order by d.SN"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@RequisitionNumber", RequisitionNumber)
            cmd.Parameters.AddWithValue("@RequisitionFrom", ComboBoxDepartment.Text)
            da.SelectCommand = cmd
            ' The table is cleared because Fill appends. Without this, rows from the previous
            ' requisition would show up again.
            If ds.Tables("LoadRequisitionDepartment") IsNot Nothing Then ds.Tables("LoadRequisitionDepartment").Clear()
            da.Fill(ds, "LoadRequisitionDepartment")
            ' The grid is cleared before the empty check. So a number with no rows empties the
            ' grid but leaves the previous header fields.
            DataGridView1.Rows.Clear()
            If ds.Tables("LoadRequisitionDepartment").Rows.Count < 1 Then Exit Sub
            ' Every joined row repeats the master columns, so the header is read from the first
            ' row.
            With ds.Tables("LoadRequisitionDepartment").Rows(0)
                TextBoxRequisitionNumber.Text = RequisitionNumber
                DateTimePickerRequisitionDate.Value = CDate(.Item("RequisitionDate"))
                ComboBoxRequisitionStatus.Text = .Item("RequisitionStatus").ToString
                TextBoxRequisitionPreparedBy.Text = .Item("RequisitionPreparedBy").ToString
                TextBoxRequisitionPreparedByDesignation.Text = .Item("RequisitionPreparedByDesignation").ToString
                TextBoxRequisitionNote.Text = .Item("RequisitionNote").ToString
            End With
            For Each Row As DataRow In ds.Tables("LoadRequisitionDepartment").Rows
                ' Rows.Add fills cells by position: code, name, then quantity, in the grid's
                ' column order.
                DataGridView1.Rows.Add(Row("InventoryCode"), Row("PRODUCT_NAME"), Row("OrderQuantity"))
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' Only the checker or approver boxes that are filled change; the other keeps its stored value.
    ''' </summary>
    Private Sub ButtonUpdate_Click(sender As Object, e As EventArgs) Handles ButtonUpdate.Click
        ' Update needs a requisition loaded by Search or saved in this session.
        If TextBoxRequisitionNumber.Text = "" Then
            MessageBox.Show("Search Requisition", belnelor)
            Exit Sub
        End If
        ' nullif turns an empty box into null, and coalesce then keeps the stored column. For
        ' example, a filled checker box with an empty approver box changes only the checker
        ' columns. The status is always overwritten.
        SqlText = "update InventoryRequisitionMasterDepartment set RequisitionStatus=?, RequisitionCheckedBy=coalesce(nullif(?,''),RequisitionCheckedBy), RequisitionCheckedByDesignation=coalesce(nullif(?,''),RequisitionCheckedByDesignation), RequisitionApprovedBy=coalesce(nullif(?,''),RequisitionApprovedBy), RequisitionApprovedByDesignation=coalesce(nullif(?,''),RequisitionApprovedByDesignation) where RequisitionNumber=? and RequisitionFrom=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@RequisitionStatus", ComboBoxRequisitionStatus.Text)
        cmd.Parameters.AddWithValue("@RequisitionCheckedBy", TextBoxRequisitionCheckedBy.Text)
        cmd.Parameters.AddWithValue("@RequisitionCheckedByDesignation", TextBoxRequisitionCheckedByDesignation.Text)
        cmd.Parameters.AddWithValue("@RequisitionApprovedBy", TextBoxRequisitionApprovedBy.Text)
        cmd.Parameters.AddWithValue("@RequisitionApprovedByDesignation", TextBoxRequisitionApprovedByDesignation.Text)
        cmd.Parameters.AddWithValue("@RequisitionNumber", TextBoxRequisitionNumber.Text)
        ' Rows are keyed by number and department together, so the department must still be the
        ' one the requisition was loaded under.
        cmd.Parameters.AddWithValue("@RequisitionFrom", ComboBoxDepartment.Text)
        ' A where clause that matches no row still counts as success and shows the message.
        If ExecuteCommand() Then MessageBox.Show("Requisition Updated.", belnelor)
    End Sub

    ''' <summary>
    ''' Resets the form for a new requisition. The department, the date and prepared-by are kept.
    ''' </summary>
    Private Sub ButtonClear_Click(sender As Object, e As EventArgs) Handles ButtonClear.Click
        TextBoxRequisitionNumber.Text = ""
        TextBoxRequisitionNote.Text = ""
        ComboBoxRequisitionStatus.Text = "Pending"
        DataGridView1.Rows.Clear()
        ButtonSave.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs the shared cmd on the shared Conn and closes it on both paths. Conn must be closed on
    ''' entry. Open sits outside the Try, so a failure to open is raised to the caller.
    ''' </summary>
    Private Function ExecuteCommand() As Boolean
        Conn.Open()
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
            Return False
        End Try
        Conn.Close()
        Return True
    End Function

    ''' <summary>
    ''' Returns True, meaning invalid, at the first problem after showing its message. The
    ''' department is required because it is part of the requisition key.
    ''' </summary>
    Private Function NotValidData() As Boolean
        Dim Items As Integer = 0
        If ComboBoxDepartment.Text = "" Then
            MessageBox.Show("Select Department", belnelor)
            ComboBoxDepartment.Focus()
            Return True
        End If
        For Each Row As DataGridViewRow In DataGridView1.Rows
            If Row.IsNewRow OrElse CStr(Row.Cells("InventoryCode").Value) = "" Then Continue For
            ' Val reads the leading number, so "abc", empty, zero and negative quantities are
            ' rejected, while "5kg" counts as 5.
            If Val(Row.Cells("OrderQuantity").Value) <= 0 Then
                MessageBox.Show("Provide quantity for " & CStr(Row.Cells("InventoryCode").Value), belnelor)
                Return True
            End If
            Items += 1
        Next
        ' At least one row with a code is needed, so a grid of blank rows is refused.
        If Items = 0 Then
            MessageBox.Show("Add items", belnelor)
            Return True
        End If
        Return False
    End Function
End Class
