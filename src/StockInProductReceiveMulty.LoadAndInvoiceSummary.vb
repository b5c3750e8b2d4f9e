' Loads the supplier and product lists when the form opens and builds a Crystal Reports
' master-invoice summary on request. Both button handlers first require a supplier name and a
' master invoice number. The summary handler looks up the supplier's PARTY_CODE by its name and
' runs a stored procedure into the shared dataset table StockInReport. That table then feeds a
' report window opened under this form's MDI parent. SqlText, da, ds, cmd and Conn are shared
' fields reused by each handler.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class StockInProductReceiveMulty
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the supplier list from PARTY and the product list, as StockOutProductTransfer does.
    ''' </summary>
    Private Sub StockInProductReceiveMulty_Load(sender As Object, e As EventArgs) Handles Me.Load
        languageSettings(SystemLanguage)
        SqlText = "SELECT PARTY_CODE, PARTY_NAME FROM PARTY"
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        ' The old table is cleared before Fill so that reopening the form does not append supplier
        ' rows to earlier ones.
        If ds.Tables("ReceiveSupplier") IsNot Nothing Then ds.Tables("ReceiveSupplier").Clear()
        da.Fill(ds, "ReceiveSupplier")
        PopulateComboV2(ComboBoxSupplier, ds.Tables("ReceiveSupplier"), "PARTY_NAME", "PARTY_CODE")
        FillProductList()
    End Sub

    Private Sub StockInProductReceiveMulty_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' frmshown becomes 1 only once the form is displayed, which is after Load has filled both
        ' lists.
        frmshown = 1
    End Sub

    Private Sub ButtonShowMasterInvoice_Click(sender As System.Object, e As System.EventArgs)
        If ComboBoxSupplier.Text = "" Then
            MessageBox.Show("Select Supplier.", belnelor)
            ComboBoxSupplier.Focus()
            Exit Sub
        End If
        If TextBoxMasterInvoiceNo.Text = "" Then
            MessageBox.Show("Provide Master Invoice Number.", belnelor)
            TextBoxMasterInvoiceNo.Focus()
            Exit Sub
        End If
        ' The supplier's display name, not its code, goes to PrintReport.
        PrintReport(TextBoxMasterInvoiceNo.Text, ComboBoxSupplier.Text)
    End Sub
    Private Sub ButtonSummaryInvoice_Click(sender As System.Object, e As System.EventArgs)
        If ComboBoxSupplier.Text = "" Then
            MessageBox.Show("Select Supplier.", belnelor)
            ComboBoxSupplier.Focus()
            Exit Sub
        End If
        If TextBoxMasterInvoiceNo.Text = "" Then
            MessageBox.Show("Provide Master Invoice Number.", belnelor)
            TextBoxMasterInvoiceNo.Focus()
            Exit Sub
        End If
        ' Single quotes are doubled so each value stays inside its SQL literal, so O'Neil becomes
        ' O''Neil. The code sent is from the first PARTY row whose name equals the combo text.
        SqlText = "exec [SpInventoryBillPrint] '" & Replace(TextBoxMasterInvoiceNo.Text, "'", "''") & "','2/23/2016 9:25:48 AM',0,'" & Replace(GetSingleData("Party", "PARTY_CODE", "select top 1 PARTY_CODE from Party where PARTY_NAME=N'" & Replace(ComboBoxSupplier.Text, "'", "''") & "'"), "'", "''") & "','InvoiceByMasterInvoiceNo'"
        Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' Constraint checks are switched off so the procedure's rows can fill the table
            ' whatever constraints it already carries.
            ds.EnforceConstraints = False
            If ds.Tables("StockInReport") IsNot Nothing Then ds.Tables("StockInReport").Clear()
            da.Fill(ds, "StockInReport")
        Catch ex As OleDb.OleDbException
            ' The cursor is reset here because Exit Sub skips the reset at the end.
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Try
            Dim rpt1 As New ReportDocument
            rpt1.Load(ResourcePath & "\Reports\CrystalReportInventoryStockReceiveMasterInvoice.rpt")
            rpt1.SetDataSource(ds.Tables("StockInReport"))
            rpt1.SetParameterValue("ReportType", "Summary")
            Dim rptfrm1 As New Report
            rptfrm1.CrystalReportViewer1.ReportSource = rpt1
            rptfrm1.WindowState = FormWindowState.Maximized
            rptfrm1.MdiParent = Me.MdiParent
            rptfrm1.Show()
            ds.Tables("StockInReport").Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' This line is reached both after the report opens and after a report error is shown.
        Cursor = Cursors.Default
    End Sub
End Class
