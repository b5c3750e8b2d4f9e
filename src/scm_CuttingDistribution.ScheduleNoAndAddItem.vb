Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class scm_CuttingDistribution

    ''' <summary>
    ''' The style and grid handlers wait for the form to be shown (frmShown) before they load; the
    ''' item types of the item master are offered.
    ''' </summary>
    Private Sub scm_CuttingDistribution_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        da.SelectCommand = New OleDb.OleDbCommand("select distinct ItemType from scm_Items Where ItemActive=1 and ItemType is not null order by ItemType", Conn)
        If ds.Tables("CuttingItemTypes") IsNot Nothing Then ds.Tables("CuttingItemTypes").Clear()
        da.Fill(ds, "CuttingItemTypes")
        PopulateComboV2(ComboBoxItemType, ds.Tables("CuttingItemTypes"), "ItemType", "ItemType")
        frmShown = 1
    End Sub

    ''' <summary>
    ''' The active production schedules to pick from; the one picked comes back through gSearchValue.
    ''' </summary>
    Private Sub ButtonScheduleNo_Click(sender As Object, e As EventArgs) Handles ButtonScheduleNo.Click
        Dim FGS As New FormGeneralSearch
        gSearchValue = ""
        FGS.PassQuery("select ScheduleNo, PlanNo, StyleNo, ScheduleQty, ProductionStartDate, ProductionEndDate from scm_PlanningSchedule where ScheduleStatus is null or ScheduleStatus=1")
    End Sub

    Private Sub ButtonScheduleNo_GotFocus(sender As Object, e As EventArgs) Handles ButtonScheduleNo.GotFocus
        gSearchValue &= "#"
        If gSearchValue.Split("#"c)(0) <> "" Then TextBoxScheduleNo.Text = gSearchValue.Split("#"c)(0)
        gSearchValue = ""
    End Sub

    ''' <summary>
    ''' The item list offers the active items of the type chosen.
    ''' </summary>
    Private Sub ComboBoxItemType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxItemType.SelectedIndexChanged
        cmd = New OleDb.OleDbCommand("select ItemName from scm_Items Where ItemActive=1 and (ItemType=? or ?='') order by ItemName", Conn)
        cmd.Parameters.AddWithValue("@ItemType", ComboBoxItemType.Text)
        cmd.Parameters.AddWithValue("@AnyType", ComboBoxItemType.Text)
        da.SelectCommand = cmd
        If ds.Tables("CuttingItems") IsNot Nothing Then ds.Tables("CuttingItems").Clear()
        da.Fill(ds, "CuttingItems")
        PopulateComboV2(ComboBoxItemName, ds.Tables("CuttingItems"), "ItemName", "ItemName")
    End Sub

    ''' <summary>
    ''' Adds the item chosen to the style chosen, with the quantity, weight, size and the rest of
    ''' what the form holds, as the schedule's own items are added.
    ''' </summary>
    Private Sub ButtonAddItem_Click(sender As Object, e As EventArgs) Handles ButtonAddItem.Click
        If ComboBoxStyleNo.Text.Split("#"c).Length < 2 Then
            MessageBox.Show("Select Style No.", belnelor)
            ComboBoxStyleNo.Focus()
            Exit Sub
        End If
        Dim Item As String = GetScalarText("select ItemCode from scm_Items Where ItemName=?", ComboBoxItemName.Text)
        If Item = "" Then
            MessageBox.Show("Select Item.", belnelor)
            ComboBoxItemName.Focus()
            Exit Sub
        End If
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Item("ItemName", i).Value & "" = ComboBoxItemName.Text AndAlso DataGridView1.Item("dgvStyleNo", i).Value & "" = ComboBoxStyleNo.Text.Split("#"c)(0).Trim Then
                MessageBox.Show("Item already added.", belnelor)
                Exit Sub
            End If
        Next
        Dim j As Integer = DataGridView1.Rows.Add()
        DataGridView1.Item("dgvStyleNo", j).Value = ComboBoxStyleNo.Text.Split("#"c)(0).Trim
        DataGridView1.Item("BuyerProposedDeliveryDate", j).Value = ComboBoxStyleNo.Text.Split("#"c)(1).Trim
        DataGridView1.Item("dgvStyleQty", j).Value = Val(TextBoxStyleQty.Text)
        DataGridView1.Item("dgvWorkType", j).Value = ComboBoxWorkType.Text
        DataGridView1.Item("dgvWorkBy", j).Value = ComboBoxWorkBy.Text
        DataGridView1.Item("dgvInstrumentUsed", j).Value = ComboBoxInstrumentUsed.Text
        DataGridView1.Item("ItemID", j).Value = Item
        DataGridView1.Item("dgvChallanNo", j).Value = TextBoxChallanNo.Text
        DataGridView1.Item("ItemType", j).Value = ComboBoxItemType.Text
        DataGridView1.Item("ItemName", j).Value = ComboBoxItemName.Text
        DataGridView1.Item("DistributionDate", j).Value = DateTimePickerDistributionDate.Value.Date
        DataGridView1.Item("Thikness", j).Value = ComboBoxItemThikness.Text
        DataGridView1.Item("ItemDistributionWeight", j).Value = Val(TextBoxItemDistributionWeight.Text)
        DataGridView1.Item("ItemDistributionSize", j).Value = Val(TextBoxItemDistributionSize.Text)
        DataGridView1.Item("ItemGrade", j).Value = ComboBoxItemGrade.Text
        DataGridView1.Item("ItemBatch", j).Value = ComboBoxItemBatch.Text
        DataGridView1.Item("WagesRate", j).Value = TextBoxWagesRate.Text
        DataGridView1.Item("ItemUnit", j).Value = ComboBoxItemUnit.Text
        ' Set last, so the item summary counts the new line.
        DataGridView1.Item("ItemDistributionQuantity", j).Value = Val(TextBoxItemDistributionQuantity.Text)
    End Sub
End Class
