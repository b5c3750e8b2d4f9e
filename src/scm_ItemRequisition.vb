Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' Item requisition of the store in TextBoxRequisitionFrom, read by the item receive screens.
''' Prepare saves a new requisition with its items and the status shown (Pending). Approve (Save
''' hidden, status open) loads one of the same source's requisitions with Search; Update records
''' its status and the approver.
''' </summary>
Public Class scm_ItemRequisition

    Private Sub scm_ItemRequisition_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The form's mode is read from ButtonSave's visibility when it is shown. With Save hidden,
        ' the grid becomes read-only, takes no new rows and Update appears instead. ItemName stays
        ' read-only in both modes because CellEndEdit fills it from the item code.
        ButtonUpdate.Visible = Not ButtonSave.Visible
        DataGridView1.ReadOnly = Not ButtonSave.Visible
        DataGridView1.AllowUserToAddRows = ButtonSave.Visible
        DataGridView1.Columns("ItemName").ReadOnly = True
    End Sub

    ''' <summary>
    ''' A typed item code brings its item name.
    ''' </summary>
    Private Sub DataGridView1_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        ' Only an edit in the InventoryCode column starts the lookup; edits to quantity, weight or
        ' size end here.
        If e.ColumnIndex <> DataGridView1.Columns("InventoryCode").Index Then Exit Sub
        Try
            SqlText = "select ItemName from scm_Items where ItemCode=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@ItemCode", CStr(DataGridView1(e.ColumnIndex, e.RowIndex).Value))
            da.SelectCommand = cmd
            ' The shared table is cleared before Fill so that rows from an earlier lookup cannot
            ' be read as this code's name in Rows(0).
            If ds.Tables("RequisitionItem") IsNot Nothing Then ds.Tables("RequisitionItem").Clear()
            da.Fill(ds, "RequisitionItem")
            ' A code with no matching item blanks the name instead of leaving the previous one in
            ' place.
            DataGridView1("ItemName", e.RowIndex).Value = If(ds.Tables("RequisitionItem").Rows.Count > 0, ds.Tables("RequisitionItem").Rows(0)("ItemName").ToString, "")
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        If NotValidData() Then Exit Sub
        ' The number is twelve digits: two-digit year, month, day, 24-hour hour, minute and
        ' second. Two saves within the same second produce the same number.
        Dim RequisitionNumber As String = Now.ToString("yyMMddHHmmss")
        Dim SN As Integer = 0
        ' OLE DB binds "?" by position, so the nine parameters below must follow the column order.
        ' EntryOn takes the server's getdate().
        SqlText = "insert into scm_ItemRequisitionMaster (RequisitionNumber, RequisitionFrom, RequisitionDate, RequisitionPreparedBy, RequisitionPreparedByDesignation, RequisitionPreparedByDepartment, RequisitionStatus, RequisitionNote, EntryBy, EntryOn) values (?,?,?,?,?,?,?,?,?,getdate());"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@RequisitionNumber", RequisitionNumber)
        cmd.Parameters.AddWithValue("@RequisitionFrom", TextBoxRequisitionFrom.Text)
        ' The type is set explicitly and .Date drops the picker's time, so only the day is stored.
        cmd.Parameters.Add("@RequisitionDate", OleDbType.Date).Value = DateTimePickerRequisitionDate.Value.Date
        cmd.Parameters.AddWithValue("@RequisitionPreparedBy", TextBoxRequisitionPreparedBy.Text)
        cmd.Parameters.AddWithValue("@RequisitionPreparedByDesignation", TextBoxRequisitionPreparedByDesignation.Text)
        cmd.Parameters.AddWithValue("@RequisitionPreparedByDepartment", TextBoxRequisitionPreparedByDepartment.Text)
        cmd.Parameters.AddWithValue("@RequisitionStatus", ComboBoxRequisitionStatus.Text)
        cmd.Parameters.AddWithValue("@RequisitionNote", TextBoxRequisitionNote.Text)
        cmd.Parameters.AddWithValue("@EntryBy", UserName)
        ' The detail inserts are appended to the same command text and parameter list, so master
        ' and details are sent as one batch. Each row adds its six parameters in the same order as
        ' its six "?".
        For Each Row As DataGridViewRow In DataGridView1.Rows
            ' Rows with a blank code are skipped here with the same test NotValidData uses, so the
            ' rows saved are the rows it checked. SN counts only the saved rows: codes A, blank, B
            ' get SN 1 and 2.
            If Row.IsNewRow OrElse CStr(Row.Cells("InventoryCode").Value) = "" Then Continue For
            SN += 1
            SqlText &= "insert into scm_ItemRequisitionDetails (RequisitionNumber, SN, InventoryCode, OrderQuantity, OrderWeight, OrderSize) values (?,?,?,?,?,?);"
            cmd.Parameters.AddWithValue("@DetailNumber", RequisitionNumber)
            cmd.Parameters.AddWithValue("@SN", SN)
            cmd.Parameters.AddWithValue("@InventoryCode", CStr(Row.Cells("InventoryCode").Value))
            cmd.Parameters.AddWithValue("@OrderQuantity", Val(Row.Cells("OrderQuantity").Value))
            cmd.Parameters.AddWithValue("@OrderWeight", Val(Row.Cells("OrderWeight").Value))
            cmd.Parameters.AddWithValue("@OrderSize", Val(Row.Cells("OrderSize").Value))
        Next
        ' The command was created with the master insert alone, so it gets the full batch text
        ' only after the loop.
        cmd.CommandText = SqlText
        ' On failure Save stays enabled and no number is shown, so the user can try again.
        If Not ExecuteCommand() Then Exit Sub
        TextBoxRequisitionNumber.Text = RequisitionNumber
        ' Disabling Save stops the same requisition from being inserted a second time. ButtonClear
        ' enables it again.
        ButtonSave.Enabled = False
        MessageBox.Show("Requisition Saved.", belnelor)
    End Sub

    Private Sub ButtonSearch_Click(sender As Object, e As EventArgs) Handles ButtonSearch.Click
        Dim FormSearch As New FormGeneralSearch
        ' ButtonSearch_GotFocus reads gSearchValue, so it is emptied here to stop a value from an
        ' earlier search from loading.
        gSearchValue = ""
        FormSearch.Text = "Requisition_List_" & TextBoxRequisitionFrom.Text
        ' The source text is joined into the SQL with its quotes doubled. The list holds only this
        ' source's requisitions, newest first.
        FormSearch.PassQuery("select RequisitionNumber, RequisitionFrom, RequisitionDate, RequisitionPreparedBy, RequisitionStatus, RequisitionApprovedBy from scm_ItemRequisitionMaster where RequisitionFrom='" & TextBoxRequisitionFrom.Text.Replace("'", "''") & "' order by RequisitionDate desc")
    End Sub

    Private Sub ButtonSearch_GotFocus(sender As Object, e As EventArgs) Handles ButtonSearch.GotFocus
        ' The appended "#" makes sure Split returns at least one element. "R1#Pending" gives "R1",
        ' and an empty value gives "", so nothing is loaded.
        gSearchValue &= "#"
        Dim RequisitionNumber As String = gSearchValue.Split("#"c)(0)
        ' Clearing here stops later focus changes to the button from loading the same requisition
        ' again.
        gSearchValue = ""
        If RequisitionNumber <> "" Then LoadRequisition(RequisitionNumber)
    End Sub

    Private Sub LoadRequisition(ByVal RequisitionNumber As String)
        Try
            ' The inner join means a requisition with no detail rows returns nothing and is not
            ' loaded. The left join keeps lines whose code has no item, with a null ItemName. The
            ' RequisitionFrom filter limits loading to the current source.
            SqlText = "select m.*, d.InventoryCode, d.OrderQuantity, d.OrderWeight, d.OrderSize, i.ItemName from scm_ItemRequisitionMaster m inner join scm_ItemRequisitionDetails d on m.RequisitionNumber=d.RequisitionNumber left outer join scm_Items i on d.InventoryCode=i.ItemCode where m.RequisitionNumber=? and m.RequisitionFrom=? order by d.SN"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@RequisitionNumber", RequisitionNumber)
            cmd.Parameters.AddWithValue("@RequisitionFrom", TextBoxRequisitionFrom.Text)
            da.SelectCommand = cmd
            If ds.Tables("LoadRequisition") IsNot Nothing Then ds.Tables("LoadRequisition").Clear()
            da.Fill(ds, "LoadRequisition")
            ' The grid is cleared before the count check. An unmatched number therefore leaves an
            ' empty grid and the header fields unchanged.
            DataGridView1.Rows.Clear()
            If ds.Tables("LoadRequisition").Rows.Count < 1 Then Exit Sub
            ' The master columns repeat on every joined row, so the first row supplies the header
            ' fields.
            With ds.Tables("LoadRequisition").Rows(0)
                TextBoxRequisitionNumber.Text = RequisitionNumber
                DateTimePickerRequisitionDate.Value = CDate(.Item("RequisitionDate"))
                ComboBoxRequisitionStatus.Text = .Item("RequisitionStatus").ToString
                TextBoxRequisitionPreparedBy.Text = .Item("RequisitionPreparedBy").ToString
                TextBoxRequisitionPreparedByDesignation.Text = .Item("RequisitionPreparedByDesignation").ToString
                TextBoxRequisitionPreparedByDepartment.Text = .Item("RequisitionPreparedByDepartment").ToString
                TextBoxRequisitionNote.Text = .Item("RequisitionNote").ToString
            End With
            For Each Row As DataRow In ds.Tables("LoadRequisition").Rows
                ' Rows.Add fills the cells by position, so the grid columns must run
                ' InventoryCode, ItemName, OrderQuantity, OrderWeight, OrderSize.
                DataGridView1.Rows.Add(Row("InventoryCode"), Row("ItemName"), Row("OrderQuantity"), Row("OrderWeight"), Row("OrderSize"))
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ButtonUpdate_Click(sender As Object, e As EventArgs) Handles ButtonUpdate.Click
        ' Update needs a requisition loaded through Search, because the update matches on its
        ' number and on the current source.
        If TextBoxRequisitionNumber.Text = "" Then
            MessageBox.Show("Search Requisition", belnelor)
            Exit Sub
        End If
        ' The six "?" bind in order: status, approver, designation, department, then the number
        ' and source used in the WHERE.
        SqlText = "update scm_ItemRequisitionMaster set RequisitionStatus=?, RequisitionApprovedBy=?, RequisitionApprovedByDesignation=?, RequisitionApprovedByDepartment=?, RequisitionApprovedOn=getdate() where RequisitionNumber=? and RequisitionFrom=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@RequisitionStatus", ComboBoxRequisitionStatus.Text)
        cmd.Parameters.AddWithValue("@RequisitionApprovedBy", TextBoxRequisitionApprovedBy.Text)
        cmd.Parameters.AddWithValue("@RequisitionApprovedByDesignation", TextBoxRequisitionApprovedByDesignation.Text)
        cmd.Parameters.AddWithValue("@RequisitionApprovedByDepartment", TextBoxRequisitionApprovedByDepartment.Text)
        cmd.Parameters.AddWithValue("@RequisitionNumber", TextBoxRequisitionNumber.Text)
        cmd.Parameters.AddWithValue("@RequisitionFrom", TextBoxRequisitionFrom.Text)
        If ExecuteCommand() Then MessageBox.Show("Requisition Updated.", belnelor)
    End Sub

    Private Sub ButtonClear_Click(sender As Object, e As EventArgs) Handles ButtonClear.Click
        TextBoxRequisitionNumber.Text = ""
        TextBoxRequisitionNote.Text = ""
        ' The status goes back to Pending, which is the status a new requisition is saved with.
        ComboBoxRequisitionStatus.Text = "Pending"
        DataGridView1.Rows.Clear()
        ButtonSave.Enabled = True
    End Sub

    Private Function ExecuteCommand() As Boolean
        ' This runs whatever the caller placed in the shared cmd. Conn is closed on both paths. An
        ' exception from Conn.Open is not caught here and reaches the caller.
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
    ''' Returns True when the data is not valid. Both source and preparer are required, every coded
    ''' row needs a quantity, and at least one coded row must exist.
    ''' </summary>
    Private Function NotValidData() As Boolean
        Dim Items As Integer = 0
        If TextBoxRequisitionFrom.Text = "" OrElse TextBoxRequisitionPreparedBy.Text = "" Then
            MessageBox.Show("Requisition source and preparer are missing", belnelor)
            Return True
        End If
        For Each Row As DataGridViewRow In DataGridView1.Rows
            If Row.IsNewRow OrElse CStr(Row.Cells("InventoryCode").Value) = "" Then Continue For
            ' Val turns an empty or non-numeric cell into 0, so "", "abc", "0" and "-2" all stop
            ' the save. Weight and size are not checked.
            If Val(Row.Cells("OrderQuantity").Value) <= 0 Then
                MessageBox.Show("Provide quantity for " & CStr(Row.Cells("InventoryCode").Value), belnelor)
                Return True
            End If
            Items += 1
        Next
        If Items = 0 Then
            MessageBox.Show("Add items", belnelor)
            Return True
        End If
        Return False
    End Function
End Class
