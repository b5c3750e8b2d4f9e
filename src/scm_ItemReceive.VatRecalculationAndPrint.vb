' Keeps the invoice totals in step with the item grid and prints the received-items report. Adding
' rows or ticking the default-VAT box runs VatModification. It recalculates every line and writes
' the trade, VAT, sale, net and outstanding amounts into form-level fields, then calls
' showCurrentState. Removing a row only re-sums the values already in the cells and renumbers the
' SN column. The alternate-VAT controls show a net amount that uses a typed VAT figure instead.
' Printing fills the shared dataset table "StockInReport" from a stored procedure and binds it to
' a Crystal report shown in a child window.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class scm_ItemReceive
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Re-sums from the values already in the cells without recalculating any line, and renumbers
    ''' SN. The loop stops at Count-2, so the grid's last row is skipped: with four rows, x runs 0
    ''' to 2.
    ''' </summary>
    Private Sub DataGridView1_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        Try
            Dim x As Integer
            TotalTradePrice = 0
            TotalInventorySalePrice = 0
            TotalVAT = 0
            With DataGridView1
                Try
                    For x = 0 To .Rows.Count() - 2
                        DataGridView1.Item("SN", x).Value = x + 1
                        TotalTradePrice += Val(.Item("TotalPrice", x).Value)
                        TotalInventorySalePrice += Val(.Item("TotalSalePrice", x).Value)
                        TotalVAT += Val(.Item("UnitVAT", x).Value)
                    Next
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
            ' Charges and LessDiscountAmount are not read from their text boxes here; they keep
            ' the values RecalculateLines last parsed. Example: 1000 + 150 + 20 - 50 = 1120 net,
            ' then outstanding 300 + 1120 - 100 = 1320.
            NetInvoiceAmount = TotalTradePrice + TotalVAT + Charges - LessDiscountAmount
            TotalOutstandingAmount = PreviousOutstandingAmount + NetInvoiceAmount - AdjustmentAmount
            showCurrentState()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub TextBoxTotalVATModified_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxTotalVATModified.TextChanged
        VATModified()
    End Sub

    Private Sub VATModified()
        ' Swaps the calculated VAT for the typed one. With net 1120, VAT 150 and 120 typed, the
        ' box shows 1,090.00.
        TextBoxNetInvoiceAmountModified.Text = (NetInvoiceAmount - TotalVAT + Val(TextBoxTotalVATModified.Text)).ToString("N2")
    End Sub

    Private Sub TextBoxNetInvoiceAmount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxNetInvoiceAmount.TextChanged

    End Sub

    Private Sub CheckBoxAlternateVat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxAlternateVat.CheckedChanged
        ' All four alternate-VAT controls are shown or hidden together with the check box.
        LabelAlternateVAT.Visible = CheckBoxAlternateVat.Checked
        LabelAlternateNetAmount.Visible = CheckBoxAlternateVat.Checked
        TextBoxTotalVATModified.Visible = CheckBoxAlternateVat.Checked
        TextBoxNetInvoiceAmountModified.Visible = CheckBoxAlternateVat.Checked
    End Sub

    Private Sub ButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrintPreview.Click
        PrintReport(TextBoxInvoiceNumber.Text, ComboBoxSupplier.Text)
    End Sub

    Private Sub PrintReport(ByVal InvNo As String, ByVal Supplier As String)
        ' An empty grid prints nothing.
        If DataGridView1.Rows.Count <= 0 Then Exit Sub
        ' Single quotes in the invoice number and supplier name are doubled before going into the
        ' SQL text. The supplier code is looked up by name with top 1, so of several parties
        ' sharing that name, one code is sent. The date range and the other filters are fixed.
        SqlText = "Exec scm_spReports @ReportName='scmItemReceive', " &
                  "@DateFrom='1/1/2000', @DateTo='1/1/2030', @Administrator=1, @EntryBy='', @InvoiceNo='" & Replace(InvNo, "'", "''") & "', " &
                  "@ID='" & GetSingleData("Party", "PARTY_CODE", "select top 1 PARTY_CODE from Party where PARTY_NAME=N'" & Replace(Supplier, "'", "''") & "'") & "', " &
                  "@ReceiptNumber='', @ReceiveFromType='', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
        Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' The table is cleared before filling so rows from an earlier print are not kept
            ' alongside the new ones.
            ds.EnforceConstraints = False
            If ds.Tables("StockInReport") IsNot Nothing Then ds.Tables("StockInReport").Clear()
            da.Fill(ds, "StockInReport")
            ' When the first report name returns no rows, the same query is retried with the draft
            ' report name and the same parameters.
            If ds.Tables("StockInReport").Rows.Count = 0 Then
                SqlText = "Exec scm_spReports @ReportName='scmItemReceiveDraft', " &
                          "@DateFrom='1/1/2000', @DateTo='1/1/2030', @Administrator=1, @EntryBy='', @InvoiceNo='" & Replace(InvNo, "'", "''") & "', " &
                          "@ID='" & GetSingleData("Party", "PARTY_CODE", "select top 1 PARTY_CODE from Party where PARTY_NAME=N'" & Replace(Supplier, "'", "''") & "'") & "', " &
                          "@ReceiptNumber='', @ReceiveFromType='', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
                cmd = New OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd
                ds.EnforceConstraints = False
                If ds.Tables("StockInReport") IsNot Nothing Then ds.Tables("StockInReport").Clear()
                da.Fill(ds, "StockInReport")
            End If
        Catch ex As OleDbException
            ' Only OleDbException is caught here. The cursor is reset before leaving because the
            ' reset at the end of the method is skipped by Exit Sub.
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Try
            Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The report layout is loaded from the Reports folder under ResourcePath.
            rpt.Load(ResourcePath & "\Reports\CrystalReport_scm_ItemReceive.rpt")
            rpt.SetDataSource(ds.Tables("StockInReport"))
            Dim Report As Report = New Report()
            Report.CrystalReportViewer1.ReportSource = rpt
            Report.WindowState = FormWindowState.Maximized
            ' The preview opens under the same MDI parent as this form.
            Report.MdiParent = MdiParent
            Report.Show()
            ds.Tables("StockInReport").Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Reached after a successful show and after a report error message alike.
        Cursor = Cursors.Default
    End Sub


    Private Sub DataGridView1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.GotFocus
        ' The supplier is checked first, then the invoice number, and focus moves to the first
        ' empty one. The grid is not blocked; only a message is shown.
        If ComboBoxSupplier.Text = "" Then
            ComboBoxSupplier.Focus()
            MessageBox.Show("Provide Supplier Name.")
        ElseIf TextBoxInvoiceNumber.Text = "" Then
            TextBoxInvoiceNumber.Focus()
            MessageBox.Show("Provide Invoice Number.")
            Exit Sub
        End If
    End Sub

    Private Sub ComboBoxInvoiceType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxInvoiceType.SelectedIndexChanged
        ' The due date is shown only when the invoice type text is exactly "Credit".
        If ComboBoxInvoiceType.Text = "Credit" Then
            LabelDueDate.Visible = True
            DateTimePickerDueDate.Visible = True
        Else
            LabelDueDate.Visible = False
            DateTimePickerDueDate.Visible = False
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub ComboBoxProductName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxProductName.SelectedIndexChanged

    End Sub

    Private Sub DataGridView1_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        ' Numbers the entered row, including the new-entry row, whose number becomes the row
        ' count.
        DataGridView1.Item("SN", e.RowIndex).Value = e.RowIndex + 1
    End Sub

    Private Sub LabelRemoveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelRemoveItem.Click
        ' With only one row in the grid, nothing is removed.
        If DataGridView1.Rows.Count = 1 Then Exit Sub
        ' The new-entry row cannot be removed, so it is excluded. A removal raises RowsRemoved,
        ' which re-sums the totals.
        If Not IsNothing(DataGridView1.CurrentRow) AndAlso Not DataGridView1.CurrentRow.IsNewRow Then
            DataGridView1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)
        End If
    End Sub

    Private Sub CheckBoxIncludeDefaultVAT_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxIncludeDefaultVAT.CheckedChanged
        VatModification()
    End Sub

    Private Sub DataGridView1_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles DataGridView1.RowsAdded
        ' Every added row triggers a full recalculation of all lines.
        VatModification()
    End Sub

    ''' <summary>
    ''' Works out each line and the invoice totals from the grid: net trade price = quantity ×
    ''' unit price, sale total = quantity × unit sale price, and the line VAT from its percent
    ''' (the form's VAT percent when Auto VAT is ticked, else the item's own; a line with neither
    ''' keeps the VAT typed in). The sums, discount and charges go into the form-level amounts that
    ''' the save uses, and the totals are shown.
    ''' </summary>
    Private Sub VatModification()
        ' Writing the line cells raises CellValueChanged, which comes back here; that inner call is skipped.
        If Recalculating Then Exit Sub
        ' The flag is cleared in Finally, so an exception cannot leave it set and block every
        ' later recalculation.
        Recalculating = True
        Try
            RecalculateLines()
        Finally
            Recalculating = False
        End Try
    End Sub
    ''' <summary>
    ''' True while RecalculateLines runs. This stops the cell writes it makes from starting a nested
    ''' recalculation.
    ''' </summary>
    Private Recalculating As Boolean
    Private Sub RecalculateLines()
        TotalTradePrice = 0 : TotalVAT = 0 : TotalInventorySalePrice = 0
        With DataGridView1
            For i As Integer = 0 To .Rows.Count - 1
                ' The uncommitted new-entry row is left out of all totals.
                If .Rows(i).IsNewRow Then Continue For
                .Item("TotalPrice", i).Value = Val(.Item("Qty", i).Value) * Val(.Item("UnitPrice", i).Value)
                .Item("TotalSalePrice", i).Value = Val(.Item("Qty", i).Value) * Val(.Item("UnitSalePrice", i).Value)
                ' With Auto VAT ticked, each line's percent is overwritten with the form's
                ' percent.
                If CheckBoxAutoVatP.Checked Then .Item("UnitVATP", i).Value = Val(TextBoxVATPercent.Text)
                ' Line VAT is TotalPrice times the percent over 100, rounded to 2 places: 3 x 250
                ' = 750 at 15% gives 112.50. If Auto VAT is off and the percent is 0 or blank, the
                ' existing UnitVAT is kept as entered.
                If CheckBoxAutoVatP.Checked OrElse Val(.Item("UnitVATP", i).Value) > 0 Then .Item("UnitVAT", i).Value = Math.Round(.Item("TotalPrice", i).Value * Val(.Item("UnitVATP", i).Value) / 100, 2)
                TotalTradePrice += .Item("TotalPrice", i).Value
                TotalVAT += Val(.Item("UnitVAT", i).Value)
                TotalInventorySalePrice += .Item("TotalSalePrice", i).Value
            Next
        End With
        ' Commas are stripped because Val stops at the first comma: Val("1,250.00") gives 1, but
        ' after stripping it gives 1250.
        LessDiscountAmount = Val(TextBoxLessDiscountAmount.Text.Replace(",", ""))
        Charges = Val(TextBoxCharges.Text.Replace(",", ""))
        NetInvoiceAmount = TotalTradePrice + TotalVAT + Charges - LessDiscountAmount
        TotalOutstandingAmount = PreviousOutstandingAmount + NetInvoiceAmount - AdjustmentAmount
        ' Called only after every form-level amount above has been set.
        showCurrentState()
    End Sub
End Class
