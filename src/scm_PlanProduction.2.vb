Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Math

Partial Public Class scm_PlanProduction
    Inherits System.Windows.Forms.Form

    Private Sub ButtonSave_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSave.Click

        Dim RowEffected As Integer
        Dim sql As String = ""

        Dim objcmd As New OleDb.OleDbCommand(SqlText, Conn)

        Dim InsertText As String = ""
        Dim InsertItemText As String = ""
        Dim InsertItemSummaryText As String = ""
        Dim DescriptionText As String = ""
        Dim catagoryname As String
        Dim subcatagoryname As String


        For j As Integer = 0 To DataGridView1.Rows.Count - 1
            setStyleItems(DataGridView1.Item("StyleNo", j).Value)
        Next

        SingleQuoteReplace(Me)
        If NotValidData() Then Exit Sub

        If GetSingleData("scm_Planning_Draft", "EntryOn", "select convert(varchar(30),EntryOn,121) as EntryOn from scm_Planning_Draft WHERE PlanNo='" & TextBoxPlanNumber.Text.Trim & "'") = "" Then
            MessageBox.Show("Before final save you need to save as draft.")
            ButtonSaveDraft.Focus()

            Exit Sub
        End If
        Dim currentPlanNo As String = TextBoxPlanNumber.Text

        If DataGridView1.Rows.Count < 2 Then Exit Sub

        If MessageBox.Show("Are you sure to parmanet save? In future you can not edit this.", mazedatech, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        InsertText = "INSERT INTO scm_Planning (" &
                     "[PlanNo],[PlanningAt],[BuyerName],[FileNo],[ShipmentDate],[OrderNumber],[PreparedBy],[PreparedByDesignation],[ApprovedBy],[ApprovedByDesignation],[CheckedBy],[CheckedByDesignation],[Remarks],[EntryBy],[Currency],[ProductionNo])" &
                     " VALUES " &
                     "('" & currentPlanNo & "','" & TextBoxPlanningAt.Text & "','" & ComboBoxBuyer.Text & "','" & TextBoxFileNo.Text & "','" & DateTimePickerShipment.Value.Date & "','" & TextBoxOrderNo.Text & "','" & TextBoxPreparedBy.Text & "','" & TextBoxPreparedByDesignation.Text & "','" & TextBoxApprovedBy.Text & "','" & TextBoxApprovedByDesignation.Text & "','" & TextBoxCheckedBy.Text & "','" & TextBoxCheckedByDesignation.Text & "','" & TextBoxRemarks.Text & "','" & UserName & "','" & ComboBoxCurrency.Text & "','" & TextBoxProductionNo.Text & "');"

        Dim ItemLines() As String

        For j As Integer = 0 To DataGridView1.Rows.Count - 2

            InsertText &= "INSERT INTO [scm_PlanningStyles](" &
                        "[PlanNo]," &
                        "[ProductCode]," &
                        "[StyleNo]," &
                        "[BuyerProposedDeliveryDate]," &
                        "[QTY]," &
                        "[FinishedGoodStock]," &
                        "[ProductionQuantity]," &
                        "[FactoryProposedDeliveryDate]," &
                        "[CTN]," &
                        "[PONo]," &
                        "[CBM]," &
                        "[PackingLength]," &
                        "[PackingHeight]," &
                        "[PackingWidth]," &
                        "[GrossWeight]," &
                        "[NetWeight]," &
                        "[RefNo]," &
                        "[SN]" &
                        ") VALUES(" &
                        "'" & currentPlanNo & "'," &
                        "'" & QuoteLiteral(DataGridView1.Item("dgvProductCode", j).Value) & "'," &
                        "'" & QuoteLiteral(DataGridView1.Item("StyleNo", j).Value) & "'," &
                        "'" & QuoteLiteral(DataGridView1.Item("BuyerProposedDeliveryDate", j).Value) & "'," &
                        "'" & Val(DataGridView1.Item("Qty", j).Value) & "'," &
                        "'" & Val(DataGridView1.Item("FinishedGoodStock", j).Value) & "'," &
                        "'" & Val(DataGridView1.Item("ProductionQuantity", j).Value) & "'," &
                        "'" & QuoteLiteral(DataGridView1.Item("FactoryProposedDeliveryDate", j).Value) & "'," &
                        "'" & Val(DataGridView1.Item("CTN", j).Value) & "'," &
                        "'" & QuoteLiteral(DataGridView1.Item("PONo", j).Value) & "'," &
                        "'" & Val(DataGridView1.Item("CBM", j).Value) & "'," &
                        "'" & QuoteLiteral(DataGridView1.Item("PackingLength", j).Value) & "'," &
                        "'" & QuoteLiteral(DataGridView1.Item("PackingHeight", j).Value) & "'," &
                        "'" & QuoteLiteral(DataGridView1.Item("PackingWidth", j).Value) & "'," &
                        "'" & Val(DataGridView1.Item("GrossWeight", j).Value) & "'," &
                        "'" & QuoteLiteral(DataGridView1.Item("NetWeight", j).Value) & "'," &
                         "'" & QuoteLiteral(DataGridView1.Item("RefNo", j).Value) & "'," &
                        "'" & j + 1 & "'" &
                        ");"

            'Cutting
            ItemLines = DataGridView1.Item("CuttingItems", j).Value.ToString.Split(vbNewLine)
            For i As Integer = 0 To UBound(ItemLines) - 1


                If ItemLines(i).Split("#"c)(1) <> "" Then

                    InsertItemText &= "INSERT INTO [scm_PlanningItems](" &
                                    "[PlanNo]," &
                                    "[ProductCode]," &
                                    "[StyleNo]," &
                                    "[BuyerProposedDeliveryDate]," &
                                    "[DepartmentName]," &
                                    "[ItemName]," &
                                    "[OrderQty]," &
                                    "[ProductionQty]," &
                                    "[StockQty]," &
                                    "[NeedQty]," &
                                    "[TotalRequired]," &
                                    "[ProductionRequired]," &
                                    "[SN]" &
                                    ") VALUES(" &
                                    "'" & currentPlanNo & "'," &
                                    "'" & QuoteLiteral(DataGridView1.Item("dgvProductCode", j).Value) & "'," &
                                    "'" & QuoteLiteral(DataGridView1.Item("StyleNo", j).Value) & "'," &
                                    "'" & QuoteLiteral(DataGridView1.Item("BuyerProposedDeliveryDate", j).Value) & "'," &
                                    "'" & "Department 1" & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(1)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(2)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(3)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(4)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(5)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(6)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(7)) & "'," &
                                    "'" & i + 1 & "'" &
                                    ");"
                End If

            Next

            'Swing
            ItemLines = DataGridView1.Item("SwingItems", j).Value.ToString.Split(vbNewLine)
            For i As Integer = 0 To UBound(ItemLines) - 1


                If ItemLines(i).Split("#"c)(1) <> "" Then

                    InsertItemText &= "INSERT INTO [scm_PlanningItems](" &
                                    "[PlanNo]," &
                                    "[ProductCode]," &
                                    "[StyleNo]," &
                                    "[BuyerProposedDeliveryDate]," &
                                    "[DepartmentName]," &
                                    "[ItemName]," &
                                    "[OrderQty]," &
                                    "[ProductionQty]," &
                                    "[StockQty]," &
                                    "[NeedQty]," &
                                    "[TotalRequired]," &
                                    "[ProductionRequired]," &
                                    "[SN]" &
                                    ") VALUES(" &
                                    "'" & currentPlanNo & "'," &
                                   "'" & QuoteLiteral(DataGridView1.Item("dgvProductCode", j).Value) & "'," &
                                    "'" & QuoteLiteral(DataGridView1.Item("StyleNo", j).Value) & "'," &
                                    "'" & QuoteLiteral(DataGridView1.Item("BuyerProposedDeliveryDate", j).Value) & "'," &
                                    "'" & "Department 2" & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(1)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(2)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(3)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(4)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(5)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(6)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(7)) & "'," &
                                    "'" & i + 1 & "'" &
                                    ");"
                End If

            Next

            'Finishing
            ItemLines = DataGridView1.Item("FinishingItems", j).Value.ToString.Split(vbNewLine)
            For i As Integer = 0 To UBound(ItemLines) - 1


                If ItemLines(i).Split("#"c)(1) <> "" Then

                    InsertItemText &= "INSERT INTO [scm_PlanningItems](" &
                                    "[PlanNo]," &
                                    "[ProductCode]," &
                                    "[StyleNo]," &
                                    "[BuyerProposedDeliveryDate]," &
                                    "[DepartmentName]," &
                                    "[ItemName]," &
                                    "[OrderQty]," &
                                    "[ProductionQty]," &
                                    "[StockQty]," &
                                    "[NeedQty]," &
                                    "[TotalRequired]," &
                                    "[ProductionRequired]," &
                                    "[SN]" &
                                    ") VALUES(" &
                                    "'" & currentPlanNo & "'," &
                                      "'" & QuoteLiteral(DataGridView1.Item("dgvProductCode", j).Value) & "'," &
                                    "'" & QuoteLiteral(DataGridView1.Item("StyleNo", j).Value) & "'," &
                                    "'" & QuoteLiteral(DataGridView1.Item("BuyerProposedDeliveryDate", j).Value) & "'," &
                                    "'" & "Department 3" & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(1)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(2)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(3)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(4)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(5)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(6)) & "'," &
                                    "'" & QuoteLiteral(ItemLines(i).Split("#"c)(7)) & "'," &
                                    "'" & i + 1 & "'" &
                                    ");"
                End If

            Next


        Next

        For j As Integer = 0 To DataGridViewCuttingSummary.Rows.Count - 1
            InsertItemSummaryText &= "Insert Into [scm_PlanningItemSummary]([PlanNo],[DepartmentName],[ItemName],[StockQty],[NeedQty],[RequiredProd]) Values (" &
                "'" & currentPlanNo & "'," &
                "'" & "Department 1" & "'," &
                "'" & QuoteLiteral(DataGridViewCuttingSummary.Item("CuttingItemSummary", j).Value) & "'," &
                "'" & Val(DataGridViewCuttingSummary.Item("CuttingStockSummary", j).Value) & "'," &
                "'" & Val(DataGridViewCuttingSummary.Item("CuttingNeedSummary", j).Value) & "'," &
                "'" & Val(DataGridViewCuttingSummary.Item("ProductionRequiredCuttingSummary", j).Value) & "'" &
                ");"
        Next

        For j As Integer = 0 To DataGridViewSwingSummary.Rows.Count - 1
            InsertItemSummaryText &= "Insert Into [scm_PlanningItemSummary]([PlanNo],[DepartmentName],[ItemName],[StockQty],[NeedQty],[RequiredProd]) Values (" &
                "'" & currentPlanNo & "'," &
                "'" & "Department 2" & "'," &
                "'" & QuoteLiteral(DataGridViewSwingSummary.Item("SwingItemSummary", j).Value) & "'," &
                "'" & Val(DataGridViewSwingSummary.Item("SwingStockSummary", j).Value) & "'," &
                "'" & Val(DataGridViewSwingSummary.Item("SwingNeedSummary", j).Value) & "'," &
                "'" & Val(DataGridViewSwingSummary.Item("ProductionRequiredSwingSummary", j).Value) & "'" &
                ");"
        Next

        For j As Integer = 0 To DataGridViewFinishingSummary.Rows.Count - 1
            InsertItemSummaryText &= "Insert Into [scm_PlanningItemSummary]([PlanNo],[DepartmentName],[ItemName],[StockQty],[NeedQty],[RequiredProd]) Values (" &
                "'" & currentPlanNo & "'," &
                "'" & "Department 3" & "'," &
                "'" & QuoteLiteral(DataGridViewFinishingSummary.Item("FinishingItemSummary", j).Value) & "'," &
                "'" & Val(DataGridViewFinishingSummary.Item("FinishingStockSummary", j).Value) & "'," &
                "'" & Val(DataGridViewFinishingSummary.Item("FinishingNeedSummary", j).Value) & "'," &
                "'" & Val(DataGridViewFinishingSummary.Item("ProductionRequiredFinishingSummary", j).Value) & "'" &
                ");"
        Next


        objcmd.CommandType = CommandType.Text
        objcmd.CommandText = InsertText & InsertItemText & InsertItemSummaryText & DescriptionText & "Delete from scm_PlanningItemSummary_Draft Where PlanNo='" & currentPlanNo & "';" & "Delete from [scm_PlanningItems_Draft] where PlanNo='" & currentPlanNo & "';" & "Delete from [scm_PlanningStyles_Draft] where PlanNo='" & currentPlanNo & "';" & "Delete from [scm_Planning_Draft] where PlanNo='" & currentPlanNo & "';"

        Conn.Open()
        Try
            RowEffected = objcmd.ExecuteNonQuery()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try

        Conn.Close()

        Me.Cursor = Cursors.Default

        DateTimePickerShipment.Value = Now

        LabelSaveAs.Text = "Final"

        MessageBox.Show("Record saved properly.", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)

        ComboBoxBuyer.Focus()

    End Sub

    Private Shared Function QuoteLiteral(value As Object) As String
        Dim text As String = value & ""
        Return text.Replace("'", "''")
    End Function

    Private Function getPlanNo() As String


        Return GetSingleData("scm_Planning", "PlanNo", "Select right(cast(year(getdate()) as char(4)),2)+ right('00000000' + cast(count(PlanNo)+1 as varchar(6)),6) as PlanNo from (Select PlanNo from scm_Planning where year(EntryOn)=year(getDate()) Union Select PlanNo from scm_Planning_Draft where year(EntryOn)=year(getDate()))t")

    End Function

    Private Function NotValidData() As Boolean

        NotValidData = False

        If ComboBoxBuyer.Text = "" Then
            MessageBox.Show("Provide Buyer Name", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            ComboBoxBuyer.Focus()
            Return NotValidData
        End If


        If DataGridView1.Rows.Count > 1 Then
            For j As Integer = 0 To DataGridView1.Rows.Count - 2

                If DataGridView1.Item("StyleNo", j).Value = "" Then
                    MessageBox.Show("Select Style", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    NotValidData = True
                    DataGridView1.Rows(j).Selected = True

                    Exit For
                End If
                DataGridView1.Item("Qty", j).Value = Replace(DataGridView1.Item("Qty", j).Value, ",", "")
                If Not IsNumeric(DataGridView1.Item("Qty", j).Value) Then
                    MessageBox.Show("Provide valid quantity", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    NotValidData = True
                    DataGridView1.Rows(j).Selected = True

                    Exit For
                End If

            Next
        End If
    End Function

    Private Sub TextBoxPlanNumber_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxPlanNumber.TextChanged
        clearValues()
        DataGridView1.Rows.Clear()
        DataGridViewCutting.Rows.Clear()
        DataGridViewSwing.Rows.Clear()
        DataGridViewFinishing.Rows.Clear()

        DateTimePickerShipment.Value = Now()
        frmshown = 0
        ShowExistingRecord()
        frmshown = 1
    End Sub
    Private Sub clearValues()

        DataGridView1.Rows.Clear()

        TextBoxFileNo.Text = ""
        TextBoxOrderNo.Text = ""
        TextBoxRemarks.Text = ""
        TextBoxProductionNo.Text = ""

    End Sub


End Class
