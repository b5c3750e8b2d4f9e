' Turns the rows listed in DataGridView1 into Crystal Reports and shows each report maximized in a
' Report window that shares this form's MDI parent. Each of the three report buttons builds a
' fresh DataTable with the same columns, copies the ticked grid rows into it, loads its own .rpt
' file from the resources folder, fills the report parameters and hands the document to the
' viewer. The date pickers, the care-of percent text box and the user and company values in
' RegisterMicrosoftVisualStudio only feed report parameters. They do not filter which rows are
' copied. Editing the hospital percent recomputes the care-of percent and empties the grid and its
' total, so a report needs the grid to be filled again after that change.
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports ClassLibraryMicrosoftVisualStudio
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports System.Drawing.Printing
Imports System.Data
Imports System.Security.Cryptography
Imports System.Drawing.Imaging

Partial Public Class PMS_RFForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the detailed RF bill from every grid row that is ticked in PayRF and has RF above
    ''' zero, then opens it in CrystalReportPMSRFBill.rpt. When no row qualifies it shows "No
    ''' Records" and opens no window.
    ''' </summary>
    Private Sub ButtonRFBill_Click(sender As Object, e As EventArgs) Handles ButtonRFBill.Click


        ' Date drops the time of day, so a picker showing 14:35 on some day becomes midnight of
        ' that day. These two values are only passed to the report as the DateFrom and DateTo
        ' parameters, and the rows are not filtered by them.
        Dim DateFrom As Date = DTPFrom.Value.Date
        Dim DateTo As Date = DTPTo.Value.Date

        ' A new, local table is built on each click, so rows from an earlier report never carry
        ' over. Its column names and types are what the loaded report binds its fields to, so
        ' renaming, retyping or dropping a column here means changing the .rpt file as well.
        Dim PMSRFBillDataTable As DataTable = New DataTable()

        Dim PMSRFBillColumn As DataColumn
        Dim PMSRFBillDataRow As DataRow

        ' Identity and descriptive columns are typed as String, so even TrackDate travels to the
        ' report as text rather than as a date.
        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.String")
        PMSRFBillColumn.ColumnName = "TrackNumber"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.String")
        PMSRFBillColumn.ColumnName = "TrackDate"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.String")
        PMSRFBillColumn.ColumnName = "PatientName"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.String")
        PMSRFBillColumn.ColumnName = "ReferBy"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.String")
        PMSRFBillColumn.ColumnName = "CareOf"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.String")
        PMSRFBillColumn.ColumnName = "Address"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.String")
        PMSRFBillColumn.ColumnName = "AreaCode"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)



        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.String")
        PMSRFBillColumn.ColumnName = "ServiceCode"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.String")
        PMSRFBillColumn.ColumnName = "Service"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.String")
        PMSRFBillColumn.ColumnName = "ServiceType"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.String")
        PMSRFBillColumn.ColumnName = "ServiceGroup"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        ' The money and percentage columns are Double. A grid value assigned to one of them must
        ' convert to a number, or the DataRow assignment throws before the report is built.
        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.Double")
        PMSRFBillColumn.ColumnName = "Fee"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.Double")
        PMSRFBillColumn.ColumnName = "RevisedFee"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.Double")
        PMSRFBillColumn.ColumnName = "AgentCommP"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.Double")
        PMSRFBillColumn.ColumnName = "AgentCommT"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.Double")
        PMSRFBillColumn.ColumnName = "AgentComm"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)


        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.Double")
        PMSRFBillColumn.ColumnName = "ExtraP"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)


        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.Double")
        PMSRFBillColumn.ColumnName = "TotalBill"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.Double")
        PMSRFBillColumn.ColumnName = "Paid"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.Double")
        PMSRFBillColumn.ColumnName = "Discount"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        ' RFDiscountBoth is the one String column placed among the numeric ones. It holds whatever
        ' text the grid cell holds.
        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.String")
        PMSRFBillColumn.ColumnName = "RFDiscountBoth"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.Double")
        PMSRFBillColumn.ColumnName = "Extra"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        ' RF is the column the filter below tests, so only rows with a positive value reach this
        ' report.
        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.Double")
        PMSRFBillColumn.ColumnName = "RF"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        ' Walks every grid row by index, reading cells by column name. Each name used below must
        ' exist as a column of DataGridView1, or the lookup fails at run time.
        For I = 0 To DataGridView1.Rows.Count - 1

            ' The test is late-bound. A PayRF cell that is empty (Nothing) compares as False, so
            ' the row is skipped. For example, a ticked row with RF 0 is left out here but still
            ' appears in the summary-by-track report.
            If DataGridView1.Rows(I).Cells("PayRF").Value = True And DataGridView1.Rows(I).Cells("RF").Value > 0 Then

                ' NewRow only creates a row with this table's schema. The row is not part of the
                ' table until Rows.Add below.
                PMSRFBillDataRow = PMSRFBillDataTable.NewRow

                ' Cells are copied one for one under the same names, so the report shows the
                ' grid's values as they stand, with no recalculation here.
                PMSRFBillDataRow("TrackNumber") = DataGridView1.Rows(I).Cells("TrackNumber").Value
                PMSRFBillDataRow("TrackDate") = DataGridView1.Rows(I).Cells("TrackDate").Value
                PMSRFBillDataRow("PatientName") = DataGridView1.Rows(I).Cells("PatientName").Value
                PMSRFBillDataRow("ReferBy") = DataGridView1.Rows(I).Cells("ReferBy").Value
                PMSRFBillDataRow("CareOf") = DataGridView1.Rows(I).Cells("CareOf").Value
                PMSRFBillDataRow("Address") = DataGridView1.Rows(I).Cells("Address").Value
                PMSRFBillDataRow("AreaCode") = DataGridView1.Rows(I).Cells("AreaCode").Value
                PMSRFBillDataRow("ServiceCode") = DataGridView1.Rows(I).Cells("ServiceCode").Value
                PMSRFBillDataRow("Service") = DataGridView1.Rows(I).Cells("Service").Value
                PMSRFBillDataRow("ServiceType") = DataGridView1.Rows(I).Cells("ServiceType").Value
                PMSRFBillDataRow("ServiceGroup") = DataGridView1.Rows(I).Cells("ServiceGroup").Value

                ' Fee, RevisedFee and the other numeric cells are assigned into Double columns, so
                ' the grid values are converted on assignment.
                PMSRFBillDataRow("Fee") = DataGridView1.Rows(I).Cells("Fee").Value
                PMSRFBillDataRow("RevisedFee") = DataGridView1.Rows(I).Cells("RevisedFee").Value
                ' RFDiscountBoth is copied between RevisedFee and AgentCommP. The order of these
                ' assignments does not matter, because each one targets a named column.
                PMSRFBillDataRow("RFDiscountBoth") = DataGridView1.Rows(I).Cells("RFDiscountBoth").Value
                PMSRFBillDataRow("AgentCommP") = DataGridView1.Rows(I).Cells("AgentCommP").Value
                PMSRFBillDataRow("AgentCommT") = DataGridView1.Rows(I).Cells("AgentCommT").Value
                PMSRFBillDataRow("ExtraP") = DataGridView1.Rows(I).Cells("ExtraP").Value
                PMSRFBillDataRow("TotalBill") = DataGridView1.Rows(I).Cells("TotalBill").Value
                PMSRFBillDataRow("Paid") = DataGridView1.Rows(I).Cells("Paid").Value
                PMSRFBillDataRow("Discount") = DataGridView1.Rows(I).Cells("Discount").Value
                PMSRFBillDataRow("Extra") = DataGridView1.Rows(I).Cells("Extra").Value
                PMSRFBillDataRow("RF") = DataGridView1.Rows(I).Cells("RF").Value

                ' Adding the row is what makes it count toward the Rows.Count check that decides
                ' between "No Records" and showing the report.
                PMSRFBillDataTable.Rows.Add(PMSRFBillDataRow)

            End If
        Next

        ' The document is created outside the Try, so the Catch block can report any failure from
        ' loading, binding or showing it.
        Dim PMSRFBillCrystalDocument As ReportDocument = New ReportDocument
        Try

            ' A4 landscape is set on the document's print options before Load runs, and those
            ' options stay on the same object that the viewer later shows.
            PMSRFBillCrystalDocument.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
            PMSRFBillCrystalDocument.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape

            ' The viewer window is created before the empty-table check. On the no-records path it
            ' is never shown.
            Dim RptF As Report = New Report

            ' The report file is found relative to RegisterMicrosoftVisualStudio.ResourcePath plus
            ' \Reports. A missing file raises an exception that the Catch turns into a message
            ' box.
            PMSRFBillCrystalDocument.Load(RegisterMicrosoftVisualStudio.ResourcePath + "\Reports\CrystalReportPMSRFBill.rpt")

            ' The empty case is tested only after Load. The loaded document is therefore closed
            ' and disposed before leaving, because nothing else holds it on this path.
            If PMSRFBillDataTable.Rows.Count = 0 Then
                MessageBox.Show("No Records")
                PMSRFBillCrystalDocument.Close()
                PMSRFBillCrystalDocument.Dispose()
                Exit Sub
            End If

            ' The local DataTable becomes the report's only data source, so the report can show
            ' only the rows this handler copied.
            PMSRFBillCrystalDocument.SetDataSource(PMSRFBillDataTable)

            ' Each parameter name must match one defined in the .rpt file. A name the report does
            ' not define raises an error, which the Catch below shows as a message.
            PMSRFBillCrystalDocument.SetParameterValue("DateFrom", DateFrom)
            PMSRFBillCrystalDocument.SetParameterValue("DateTo", DateTo)
            PMSRFBillCrystalDocument.SetParameterValue("CompanyTitle", RegisterMicrosoftVisualStudio.companyTitle)
            ' Val reads the leading number of the text box and gives 0 for empty or non-numeric
            ' text, so "70" passes 70 and "" passes 0.
            PMSRFBillCrystalDocument.SetParameterValue("RFDiscountCareofPortionPercent", Val(TextBoxRFDiscountCareofPortionPercent.Text))
            PMSRFBillCrystalDocument.SetParameterValue("PrintBy", RegisterMicrosoftVisualStudio.UserName)
            PMSRFBillCrystalDocument.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)

            ' The viewer takes the document as its source and keeps using it while the report
            ' window is open. For that reason the document is not disposed on the success path.
            RptF.CrystalReportViewer1.ReportSource = PMSRFBillCrystalDocument

            RptF.WindowState = FormWindowState.Maximized
            ' The report window joins the same MDI container as this form. If this form has no MDI
            ' parent, the window opens as a top-level form.
            RptF.MdiParent = Me.MdiParent
            RptF.Show()

        Catch ex As Exception
            ' Resets the cursor before the message box so the user sees a normal pointer while
            ' reading the error.
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
        ' Reached after a normal run or after a caught error. The no-records branch leaves through
        ' Exit Sub and does not reach this line.
        Me.Cursor = Cursors.Default


    End Sub

    ''' <summary>
    ''' Builds the same table from the same rows as the detailed bill, meaning PayRF ticked and RF
    ''' above zero. It differs only in loading CrystalReportPMSRFBillSummary.rpt, so any change to
    ''' the columns or the filter has to be made in both handlers.
    ''' </summary>
    Private Sub ButtonRFBillSummary_Click(sender As Object, e As EventArgs) Handles ButtonRFBillSummary.Click


        Dim DateFrom As Date = DTPFrom.Value.Date
        Dim DateTo As Date = DTPTo.Value.Date

        ' The schema is identical to the detailed bill's table, so one grid row yields the same
        ' DataRow in either report.
        Dim PMSRFBillDataTable As DataTable = New DataTable()

        Dim PMSRFBillColumn As DataColumn
        Dim PMSRFBillDataRow As DataRow

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.String")
        PMSRFBillColumn.ColumnName = "TrackNumber"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.String")
        PMSRFBillColumn.ColumnName = "TrackDate"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.String")
        PMSRFBillColumn.ColumnName = "PatientName"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.String")
        PMSRFBillColumn.ColumnName = "ReferBy"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.String")
        PMSRFBillColumn.ColumnName = "CareOf"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.String")
        PMSRFBillColumn.ColumnName = "Address"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.String")
        PMSRFBillColumn.ColumnName = "AreaCode"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)



        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.String")
        PMSRFBillColumn.ColumnName = "ServiceCode"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.String")
        PMSRFBillColumn.ColumnName = "Service"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.String")
        PMSRFBillColumn.ColumnName = "ServiceType"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.String")
        PMSRFBillColumn.ColumnName = "ServiceGroup"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.Double")
        PMSRFBillColumn.ColumnName = "Fee"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.Double")
        PMSRFBillColumn.ColumnName = "RevisedFee"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.Double")
        PMSRFBillColumn.ColumnName = "AgentCommP"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.Double")
        PMSRFBillColumn.ColumnName = "AgentCommT"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.Double")
        PMSRFBillColumn.ColumnName = "AgentComm"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.Double")
        PMSRFBillColumn.ColumnName = "ExtraP"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)


        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.Double")
        PMSRFBillColumn.ColumnName = "TotalBill"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.Double")
        PMSRFBillColumn.ColumnName = "Paid"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.Double")
        PMSRFBillColumn.ColumnName = "Discount"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.String")
        PMSRFBillColumn.ColumnName = "RFDiscountBoth"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.Double")
        PMSRFBillColumn.ColumnName = "Extra"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn()
        PMSRFBillColumn.DataType = Type.GetType("System.Double")
        PMSRFBillColumn.ColumnName = "RF"
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        ' Every grid row is visited. Only its PayRF and RF cells decide whether it is copied.
        For I = 0 To DataGridView1.Rows.Count - 1

            ' Same test as the detailed bill. A row with RF 0 or below, or an unticked row, does
            ' not reach the summary.
            If DataGridView1.Rows(I).Cells("PayRF").Value = True And DataGridView1.Rows(I).Cells("RF").Value > 0 Then

                PMSRFBillDataRow = PMSRFBillDataTable.NewRow

                PMSRFBillDataRow("TrackNumber") = DataGridView1.Rows(I).Cells("TrackNumber").Value
                PMSRFBillDataRow("TrackDate") = DataGridView1.Rows(I).Cells("TrackDate").Value
                PMSRFBillDataRow("PatientName") = DataGridView1.Rows(I).Cells("PatientName").Value
                PMSRFBillDataRow("ReferBy") = DataGridView1.Rows(I).Cells("ReferBy").Value
                PMSRFBillDataRow("CareOf") = DataGridView1.Rows(I).Cells("CareOf").Value
                PMSRFBillDataRow("Address") = DataGridView1.Rows(I).Cells("Address").Value
                PMSRFBillDataRow("AreaCode") = DataGridView1.Rows(I).Cells("AreaCode").Value
                PMSRFBillDataRow("ServiceCode") = DataGridView1.Rows(I).Cells("ServiceCode").Value
                PMSRFBillDataRow("Service") = DataGridView1.Rows(I).Cells("Service").Value
                PMSRFBillDataRow("ServiceType") = DataGridView1.Rows(I).Cells("ServiceType").Value
                PMSRFBillDataRow("ServiceGroup") = DataGridView1.Rows(I).Cells("ServiceGroup").Value

                PMSRFBillDataRow("Fee") = DataGridView1.Rows(I).Cells("Fee").Value
                PMSRFBillDataRow("RevisedFee") = DataGridView1.Rows(I).Cells("RevisedFee").Value
                PMSRFBillDataRow("RFDiscountBoth") = DataGridView1.Rows(I).Cells("RFDiscountBoth").Value
                PMSRFBillDataRow("AgentCommP") = DataGridView1.Rows(I).Cells("AgentCommP").Value
                PMSRFBillDataRow("AgentCommT") = DataGridView1.Rows(I).Cells("AgentCommT").Value
                PMSRFBillDataRow("ExtraP") = DataGridView1.Rows(I).Cells("ExtraP").Value
                PMSRFBillDataRow("TotalBill") = DataGridView1.Rows(I).Cells("TotalBill").Value
                PMSRFBillDataRow("Paid") = DataGridView1.Rows(I).Cells("Paid").Value
                PMSRFBillDataRow("Discount") = DataGridView1.Rows(I).Cells("Discount").Value
                PMSRFBillDataRow("Extra") = DataGridView1.Rows(I).Cells("Extra").Value

                PMSRFBillDataRow("RF") = DataGridView1.Rows(I).Cells("RF").Value

                PMSRFBillDataTable.Rows.Add(PMSRFBillDataRow)

            End If
        Next

        Dim PMSRFBillCrystalDocument As ReportDocument = New ReportDocument
        Try

            PMSRFBillCrystalDocument.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
            PMSRFBillCrystalDocument.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape

            Dim RptF As Report = New Report

            ' Only the report file differs here. The summary's grouping and totals come from this
            ' .rpt, not from the code.
            PMSRFBillCrystalDocument.Load(RegisterMicrosoftVisualStudio.ResourcePath + "\Reports\CrystalReportPMSRFBillSummary.rpt")

            ' With no qualifying rows, the loaded summary document is closed and disposed, and no
            ' window opens.
            If PMSRFBillDataTable.Rows.Count = 0 Then
                MessageBox.Show("No Records")
                PMSRFBillCrystalDocument.Close()
                PMSRFBillCrystalDocument.Dispose()
                Exit Sub
            End If

            PMSRFBillCrystalDocument.SetDataSource(PMSRFBillDataTable)

            PMSRFBillCrystalDocument.SetParameterValue("DateFrom", DateFrom)
            PMSRFBillCrystalDocument.SetParameterValue("DateTo", DateTo)
            PMSRFBillCrystalDocument.SetParameterValue("CompanyTitle", RegisterMicrosoftVisualStudio.companyTitle)
            ' The care-of percent is read again at click time. A value typed after the grid was
            ' filled still reaches the report, even though typing in the hospital box clears the
            ' grid.
            PMSRFBillCrystalDocument.SetParameterValue("RFDiscountCareofPortionPercent", Val(TextBoxRFDiscountCareofPortionPercent.Text))
            PMSRFBillCrystalDocument.SetParameterValue("PrintBy", RegisterMicrosoftVisualStudio.UserName)
            PMSRFBillCrystalDocument.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)

            RptF.CrystalReportViewer1.ReportSource = PMSRFBillCrystalDocument

            RptF.WindowState = FormWindowState.Maximized
            RptF.MdiParent = Me.MdiParent
            RptF.Show()

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default


    End Sub
    ''' <summary>
    ''' Keeps the two discount shares adding to 100 by deriving the care-of share from the hospital
    ''' share. Any edit also drops the grid rows, because their figures depended on the old split.
    ''' </summary>
    Private Sub TextBoxRFDiscountHospitalPortionPercent_TextChanged(sender As Object, e As EventArgs) Handles TextBoxRFDiscountHospitalPortionPercent.TextChanged
        ' Val takes the leading number, so hospital text "30" gives "70", while "" or "abc" gives
        ' "100". There is no clamp, so "150" gives "-50". Assigning the Double to Text converts it
        ' to its string form.
        TextBoxRFDiscountCareofPortionPercent.Text = 100.0 - Val(TextBoxRFDiscountHospitalPortionPercent.Text)
        ' Runs on every keystroke in the hospital box, so the grid and total are emptied even when
        ' the resulting percent ends up unchanged.
        ClearObjects()
    End Sub

    ''' <summary>
    ''' Builds the summary-by-track report from every grid row ticked in PayRF, whatever its RF
    ''' value. This report can therefore include rows with RF 0 or below that the other two reports
    ''' leave out.
    ''' </summary>
    Private Sub ButtonRFSummarybyTrack_Click(sender As Object, e As EventArgs) Handles ButtonRFSummarybyTrack.Click
        Dim DateFrom As Date = DTPFrom.Value.Date
        Dim DateTo As Date = DTPTo.Value.Date
        Dim PMSRFBillDataTable As DataTable = New DataTable()

        Dim PMSRFBillColumn As DataColumn
        Dim PMSRFBillDataRow As DataRow

        ' The With initializer sets the same DataType and ColumnName that the other handlers set
        ' line by line. GetType(String) names the same type as Type.GetType("System.String").
        PMSRFBillColumn = New DataColumn With {
            .DataType = GetType(String),
            .ColumnName = "TrackNumber"
        }
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn With {
            .DataType = GetType(String),
            .ColumnName = "TrackDate"
        }
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn With {
            .DataType = GetType(String),
            .ColumnName = "PatientName"
        }
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn With {
            .DataType = GetType(String),
            .ColumnName = "ReferBy"
        }
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn With {
            .DataType = GetType(String),
            .ColumnName = "CareOf"
        }
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn With {
            .DataType = GetType(String),
            .ColumnName = "Address"
        }
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn With {
            .DataType = GetType(String),
            .ColumnName = "AreaCode"
        }
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn With {
            .DataType = GetType(String),
            .ColumnName = "ServiceCode"
        }
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn With {
            .DataType = GetType(String),
            .ColumnName = "Service"
        }
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn With {
            .DataType = GetType(String),
            .ColumnName = "ServiceType"
        }
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn With {
            .DataType = GetType(String),
            .ColumnName = "ServiceGroup"
        }
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn With {
            .DataType = GetType(Double),
            .ColumnName = "Fee"
        }
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn With {
            .DataType = GetType(Double),
            .ColumnName = "RevisedFee"
        }
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn With {
            .DataType = GetType(Double),
            .ColumnName = "AgentCommP"
        }
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn With {
            .DataType = GetType(Double),
            .ColumnName = "AgentCommT"
        }
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn With {
            .DataType = GetType(Double),
            .ColumnName = "AgentComm"
        }
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn With {
            .DataType = GetType(Double),
            .ColumnName = "ExtraP"
        }
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn With {
            .DataType = GetType(Double),
            .ColumnName = "TotalBill"
        }
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn With {
            .DataType = GetType(Double),
            .ColumnName = "Paid"
        }
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn With {
            .DataType = GetType(Double),
            .ColumnName = "Discount"
        }
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn With {
            .DataType = GetType(String),
            .ColumnName = "RFDiscountBoth"
        }
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn With {
            .DataType = GetType(Double),
            .ColumnName = "Extra"
        }
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        PMSRFBillColumn = New DataColumn With {
            .DataType = GetType(Double),
            .ColumnName = "RF"
        }
        PMSRFBillDataTable.Columns.Add(PMSRFBillColumn)

        ' The loop is the same index walk over DataGridView1 as in the other handlers, with the
        ' same cell names.
        For i = 0 To DataGridView1.Rows.Count - 1

            ' Only PayRF is tested here. There is no RF check, which is the one filtering
            ' difference from the bill and summary reports.
            If DataGridView1.Rows(i).Cells("PayRF").Value = True Then
                PMSRFBillDataRow = PMSRFBillDataTable.NewRow

                PMSRFBillDataRow("TrackNumber") = DataGridView1.Rows(i).Cells("TrackNumber").Value
                PMSRFBillDataRow("TrackDate") = DataGridView1.Rows(i).Cells("TrackDate").Value
                PMSRFBillDataRow("PatientName") = DataGridView1.Rows(i).Cells("PatientName").Value
                PMSRFBillDataRow("ReferBy") = DataGridView1.Rows(i).Cells("ReferBy").Value
                PMSRFBillDataRow("CareOf") = DataGridView1.Rows(i).Cells("CareOf").Value
                PMSRFBillDataRow("Address") = DataGridView1.Rows(i).Cells("Address").Value
                PMSRFBillDataRow("AreaCode") = DataGridView1.Rows(i).Cells("AreaCode").Value
                PMSRFBillDataRow("ServiceCode") = DataGridView1.Rows(i).Cells("ServiceCode").Value
                PMSRFBillDataRow("Service") = DataGridView1.Rows(i).Cells("Service").Value
                PMSRFBillDataRow("ServiceType") = DataGridView1.Rows(i).Cells("ServiceType").Value
                PMSRFBillDataRow("ServiceGroup") = DataGridView1.Rows(i).Cells("ServiceGroup").Value

                PMSRFBillDataRow("Fee") = DataGridView1.Rows(i).Cells("Fee").Value
                PMSRFBillDataRow("RevisedFee") = DataGridView1.Rows(i).Cells("RevisedFee").Value
                PMSRFBillDataRow("RFDiscountBoth") = DataGridView1.Rows(i).Cells("RFDiscountBoth").Value
                PMSRFBillDataRow("AgentCommP") = DataGridView1.Rows(i).Cells("AgentCommP").Value
                PMSRFBillDataRow("AgentCommT") = DataGridView1.Rows(i).Cells("AgentCommT").Value
                PMSRFBillDataRow("ExtraP") = DataGridView1.Rows(i).Cells("ExtraP").Value
                PMSRFBillDataRow("TotalBill") = DataGridView1.Rows(i).Cells("TotalBill").Value
                PMSRFBillDataRow("Paid") = DataGridView1.Rows(i).Cells("Paid").Value
                PMSRFBillDataRow("Discount") = DataGridView1.Rows(i).Cells("Discount").Value
                PMSRFBillDataRow("Extra") = DataGridView1.Rows(i).Cells("Extra").Value
                PMSRFBillDataRow("RF") = DataGridView1.Rows(i).Cells("RF").Value
                PMSRFBillDataTable.Rows.Add(PMSRFBillDataRow)

            End If
        Next
        Dim PMSRFBillCrystalDocument As ReportDocument = New ReportDocument
        Try
            PMSRFBillCrystalDocument.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
            PMSRFBillCrystalDocument.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape

            Dim RptF As Report = New Report
            ' The path is kept in a local before Load. It points to
            ' CrystalReportPMSRFBillSummaryByTrack.rpt under the same Reports folder as the other
            ' reports.
            Dim CrystalDocumentPath = RegisterMicrosoftVisualStudio.ResourcePath + "\Reports\CrystalReportPMSRFBillSummaryByTrack.rpt"
            PMSRFBillCrystalDocument.Load(CrystalDocumentPath)

            ' "No Records" shows only when no grid row is ticked, since RF does not filter this
            ' report.
            If PMSRFBillDataTable.Rows.Count = 0 Then
                MessageBox.Show("No Records")
                PMSRFBillCrystalDocument.Close()
                PMSRFBillCrystalDocument.Dispose()
                Exit Sub
            End If
            ' Binding happens before the parameters are set, in the same order as in the other two
            ' handlers.
            PMSRFBillCrystalDocument.SetDataSource(PMSRFBillDataTable)

            PMSRFBillCrystalDocument.SetParameterValue("DateFrom", DateFrom)
            PMSRFBillCrystalDocument.SetParameterValue("DateTo", DateTo)
            PMSRFBillCrystalDocument.SetParameterValue("CompanyTitle", RegisterMicrosoftVisualStudio.companyTitle)
            ' The same six parameters are sent as for the other reports, so this .rpt has to
            ' define each of these names.
            PMSRFBillCrystalDocument.SetParameterValue("RFDiscountCareofPortionPercent", Val(TextBoxRFDiscountCareofPortionPercent.Text))
            PMSRFBillCrystalDocument.SetParameterValue("PrintBy", RegisterMicrosoftVisualStudio.UserName)
            PMSRFBillCrystalDocument.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)

            ' The window is configured and shown in the same way as the other reports, as a
            ' maximized MDI sibling of this form.
            RptF.CrystalReportViewer1.ReportSource = PMSRFBillCrystalDocument
            RptF.WindowState = FormWindowState.Maximized
            RptF.MdiParent = Me.MdiParent
            RptF.Show()

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Drops the listed RF rows and their total once a setting they were worked out from changes.
    ''' </summary>
    Private Sub ClearObjects()
        ' Rows.Clear on a DataGridView works only when the grid is not bound to a data source, so
        ' the grid's rows have to be added directly for this call to succeed.
        DataGridView1.Rows.Clear()
        TextBoxTotalRF.Text = ""
    End Sub
End Class
