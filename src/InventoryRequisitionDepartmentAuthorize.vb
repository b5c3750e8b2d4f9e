Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' Management authorization of approved department requisitions. Opened with the authorizer boxes
''' filled it lists approved requisitions not yet authorized; opened with the approver boxes filled
''' it lists authorized ones not yet approved, and approving sets AuthorizationApproveDate, after
''' which the department transfer screen offers them.
''' </summary>
Public Class InventoryRequisitionDepartmentAuthorize

    ''' <summary>
    ''' Any text in the approver box, even a single space, selects approval, and only an empty box
    ''' selects authorization. Every handler below reads this again, but the button caption is set
    ''' only once, on Shown. Changing the box afterwards therefore changes the queries and the
    ''' update but not the caption.
    ''' </summary>
    Private ReadOnly Property ApprovalMode As Boolean
        Get
            Return TextBoxAuthorizationApproveBy.Text <> ""
        End Get
    End Property

    Private Sub InventoryRequisitionDepartmentAuthorize_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ButtonAuthorize.Text = If(ApprovalMode, "&Approve", "&Authorize")
    End Sub

    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        Try
            ' Both modes list only the chosen department's requisitions whose IsTransfered is
            ' null. Authorization lists approved ones with no authorizer yet; approval lists
            ' authorized ones with no approval date. Each row therefore leaves the list once the
            ' update in ButtonAuthorize_Click succeeds. The department is the only ? parameter.
            SqlText = "select RequisitionNumber, RequisitionFrom, RequisitionDate, RequisitionPreparedBy, RequisitionApprovedBy, RequisitionAuthorizeBy, RequisitionNote from InventoryRequisitionMasterDepartment where RequisitionFrom=? and IsTransfered is null and " &
                If(ApprovalMode, "RequisitionAuthorizeBy is not null and AuthorizationApproveDate is null", "RequisitionStatus='Approved' and RequisitionAuthorizeBy is null") & " order by RequisitionDate"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@RequisitionFrom", ComboBoxDepartment.Text)
            da.SelectCommand = cmd
            ' The named table is cleared and refilled rather than replaced, so the grid stays
            ' bound to the same DataTable. Without the clear, Fill would add the rows again beside
            ' the old ones.
            If ds.Tables("RequisitionAuthorize") IsNot Nothing Then ds.Tables("RequisitionAuthorize").Clear()
            da.Fill(ds, "RequisitionAuthorize")
            DataGridView1.DataSource = ds.Tables("RequisitionAuthorize")
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        ' The grid also raises SelectionChanged while it is rebound or emptied, when there may be
        ' no current row to read.
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Try
            ' Items match on both requisition number and department, so equal numbers from two
            ' departments never mix. The left join keeps an item whose code has no Product row,
            ' with an empty name. The ? are bound in order: number, then department.
            SqlText = "select d.InventoryCode, p.PRODUCT_NAME, d.OrderQuantity from InventoryRequisitionDetailsDepartment d left outer join Product p on d.InventoryCode=p.PRODUCT_CODE where d.RequisitionNumber=? and d.RequisitionFrom=? order by d.SN"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@RequisitionNumber", CStr(DataGridView1.CurrentRow.Cells("RequisitionNumber").Value))
            cmd.Parameters.AddWithValue("@RequisitionFrom", CStr(DataGridView1.CurrentRow.Cells("RequisitionFrom").Value))
            da.SelectCommand = cmd
            If ds.Tables("RequisitionAuthorizeItems") IsNot Nothing Then ds.Tables("RequisitionAuthorizeItems").Clear()
            da.Fill(ds, "RequisitionAuthorizeItems")
            DataGridView2.DataSource = ds.Tables("RequisitionAuthorizeItems")
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ButtonAuthorize_Click(sender As Object, e As EventArgs) Handles ButtonAuthorize.Click
        If DataGridView1.CurrentRow Is Nothing Then
            MessageBox.Show("Select Requisition", belnelor)
            Exit Sub
        End If
        ' Each branch binds its two person values. The number and department added after the If
        ' fill the last two ?, which both statements end with in that order.
        If ApprovalMode Then
            SqlText = "update InventoryRequisitionMasterDepartment set AuthorizationApproveBy=?, AuthorizationApproveByDesignation=?, AuthorizationApproveDate=getdate() where RequisitionNumber=? and RequisitionFrom=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@AuthorizationApproveBy", TextBoxAuthorizationApproveBy.Text)
            cmd.Parameters.AddWithValue("@AuthorizationApproveByDesignation", TextBoxAuthorizationApproveByDesignation.Text)
        Else
            SqlText = "update InventoryRequisitionMasterDepartment set RequisitionAuthorizeBy=?, RequisitionAuthorizeByDesignation=?, RequisitionAuthorizeOn=getdate() where RequisitionNumber=? and RequisitionFrom=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@RequisitionAuthorizeBy", TextBoxRequisitionAuthorizeBy.Text)
            cmd.Parameters.AddWithValue("@RequisitionAuthorizeByDesignation", TextBoxRequisitionAuthorizeByDesignation.Text)
        End If
        cmd.Parameters.AddWithValue("@RequisitionNumber", CStr(DataGridView1.CurrentRow.Cells("RequisitionNumber").Value))
        cmd.Parameters.AddWithValue("@RequisitionFrom", CStr(DataGridView1.CurrentRow.Cells("RequisitionFrom").Value))
        ' The connection is open only around the update and is closed on success and on failure. A
        ' failure shows the message and leaves the list as it was.
        Conn.Open()
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
            Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show("Requisition " & If(ApprovalMode, "Approved.", "Authorized."), belnelor)
        ' Relisting drops the row just updated, because it no longer meets the mode's filter.
        ButtonShow.PerformClick()
    End Sub
End Class
