' Searches requisitions by date and source, and reloads order items when the order number changes,
' for the department receive form. Both handlers stop and return focus to the Receive From box
' while it is empty.
Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class scm_DepartmentItemReceive
    Inherits System.Windows.Forms.Form

    Private Sub ButtonSearch_Click(sender As Object, e As EventArgs) Handles ButtonSearch.Click


        ' An empty Receive From stops the search before any query is built.
        If ComboBoxReceiveFrom.Text = "" Then
            MessageBox.Show("Provided Receive From.")
            ComboBoxReceiveFrom.Focus()
            Exit Sub
        End If
        Dim FGS As New FormGeneralSearch
        gSearchValue = ""

        ' The Receive At text picks the requisition source: "Warehouse 3", for example, limits
        ' rows to RequisitionFrom = 'Warehouse 3'.
        If TextBoxReceiveAt.Text = "Warehouse 2" Then
            FGS.PassQuery("select [RequisitionNumber],RequisitionFrom,[RequisitionDate],[RequisitionPreparedBy],[RequisitionStatus],[RequisitionApprovedBy] from [scm_ItemRequisitionMaster] where [RequisitionDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [RequisitionDate]<='" & DateTimePickerDateTo.Value.Date & "' and RequisitionFrom='Warehouse 2'")
        ElseIf TextBoxReceiveAt.Text = "Warehouse 3" Then
            FGS.PassQuery("select [RequisitionNumber],RequisitionFrom,[RequisitionDate],[RequisitionPreparedBy],[RequisitionStatus],[RequisitionApprovedBy] from [scm_ItemRequisitionMaster] where [RequisitionDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [RequisitionDate]<='" & DateTimePickerDateTo.Value.Date & "' and RequisitionFrom='Warehouse 3'")
        Else
            ' Any other Receive At value lists every requisition not raised by either warehouse.
            FGS.PassQuery("select [RequisitionNumber],RequisitionFrom,[RequisitionDate],[RequisitionPreparedBy],[RequisitionStatus],[RequisitionApprovedBy] from [scm_ItemRequisitionMaster] where [RequisitionDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [RequisitionDate]<='" & DateTimePickerDateTo.Value.Date & "' and RequisitionFrom not in ('Warehouse 2','Warehouse 3')")
        End If
    End Sub


    Private Sub TextBoxOrderNo_TextChanged(sender As Object, e As EventArgs) Handles TextBoxOrderNo.TextChanged
        ' This runs on every text change, so each keystroke passes this check before the items
        ' reload.
        If ComboBoxReceiveFrom.Text = "" Then
            MessageBox.Show("Provided ReceiveFrom Name")
            ComboBoxReceiveFrom.Focus()
            Exit Sub
        End If
        LoadOrderItems()
    End Sub

End Class
