' Exports one production plan to an Excel workbook at FileName, driving Excel through late-bound
' COM automation. It first reads the plan's style rows from the draft and the final planning
' tables. If there are none, it warns and stops. Otherwise it writes title rows and a two-row
' header. Each style then gets a band of rows: the style's own figures sit on the left, and its
' cutting, sewing and finishing item lists sit side by side to the right. After the bands come a
' totals row and three department summary lists, then borders, and the workbook is saved. Every
' query reuses the form-level adapter, dataset, connection and SQL text, so each step replaces the
' select command and clears its named table before filling it.
Imports Microsoft.Office.Interop
Imports System.Data.SqlClient
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class scm_PlanProduction
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rows are chosen by the text in TextBoxPlanNumber, and the finished workbook is written to
    ''' FileName. Excel must be installed and registered for COM, because the code starts it with
    ''' CreateObject.
    ''' </summary>
    Public Sub GenerateExcelFile_ScmPlan(PlanNo As String, FileName As String)
        ' Excel objects are declared before the Try so that the Catch block can still close the
        ' workbook and quit Excel if any later step throws.
        Dim oApp As Object = Nothing
        Dim oBook As Excel.Workbook = Nothing
        Try
            ' UNION returns plan rows from both the draft and the final tables, drops rows that
            ' are exactly identical, and sorts the combined result by SN. Both sides use select *
            ' over the same join shape, so the two table pairs must have matching column lists for
            ' the union to run.
            SqlText = "select * from scm_Planning_Draft p left outer join scm_PlanningStyles_Draft s on p.PlanNo=s.PlanNo" _
                & " Where p.PlanNo=? Union select * from scm_Planning p left outer join scm_PlanningStyles s on p.PlanNo=s.PlanNo" _
                & " Where p.PlanNo=? Order By SN"
            ' OLE DB binds the ? placeholders by position, not by name, so the first value goes to
            ' the draft side and the second to the final side. Both hold the same plan number.
            da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand.Parameters.AddWithValue("@PlanNoDraft", TextBoxPlanNumber.Text)
            da.SelectCommand.Parameters.AddWithValue("@PlanNo", TextBoxPlanNumber.Text)
            ' Fill appends to an existing table, so rows left over from an earlier export are
            ' removed first. Without this, old styles would show up in the new file.
            If Not ds.Tables("ExcelScmPlanning") Is Nothing Then ds.Tables("ExcelScmPlanning").Clear()
            da.Fill(ds, "ExcelScmPlanning")

            ' An unknown plan stops here, before Excel is started, the old file is deleted or the
            ' cursor is changed, so there is nothing to undo. The caption variable is passed as it
            ' stands.
            If ds.Tables("ExcelScmPlanning").Rows.Count = 0 Then
                MessageBox.Show("Invalid Plan Number.", belnelor)
                Exit Sub
            End If
            ' The wait cursor is set only after the plan is known to exist. Both the success path
            ' and the Catch block reset it.
            Cursor = Cursors.WaitCursor
            NoRecords = False
            ' The old file is removed before the workbook is built, so SaveAs later finds no file
            ' at that path. If a later step fails, the old file is already gone.
            If System.IO.File.Exists(FileName) Then System.IO.File.Delete(FileName)
            Dim oSheet As Excel.Worksheet

            ' CreateObject starts a new, hidden Excel instance. Worksheets(1) is the first sheet
            ' of the active workbook, which is the one just added.
            oApp = CreateObject("Excel.Application")
            oBook = oApp.WorkBooks.Add
            oSheet = oApp.Worksheets(1)
            ' The sheet name is the buyer name up to its first space, an underscore and the file
            ' number. For example, a buyer "North Star Apparel" with FileNo 57 gives "North_57".
            oSheet.Name = ds.Tables("ExcelScmPlanning").Rows(0).Item("BuyerName").Split(" ")(0) & "_" & ds.Tables("ExcelScmPlanning").Rows(0).Item("FileNo")

            ' Row 1 is the buyer title, merged across columns 1 to 14 and set in large bold
            ' centered text.
            oSheet.Range(oSheet.Cells(1, 1), oSheet.Cells(1, 14)).Merge()
            oSheet.Range(oSheet.Cells(1, 1), oSheet.Cells(1, 14)).Font.Size = 16
            oSheet.Range(oSheet.Cells(1, 1), oSheet.Cells(1, 14)).Font.Bold = True
            oSheet.Range(oSheet.Cells(1, 1), oSheet.Cells(1, 14)).HorizontalAlignment = Excel.Constants.xlCenter
            oSheet.Range(oSheet.Cells(1, 1), oSheet.Cells(1, 14)).VerticalAlignment = Excel.Constants.xlCenter
            oSheet.Range(oSheet.Cells(1, 1), oSheet.Cells(1, 14)).RowHeight = 22
            oSheet.Cells(1, 1) = "BUYER-" & ds.Tables("ExcelScmPlanning").Rows(0).Item("BuyerName").ToUpper

            oSheet.Range(oSheet.Cells(2, 1), oSheet.Cells(2, 14)).Merge()
            oSheet.Range(oSheet.Cells(2, 1), oSheet.Cells(2, 14)).Font.Size = 14
            oSheet.Range(oSheet.Cells(2, 1), oSheet.Cells(2, 14)).HorizontalAlignment = Excel.Constants.xlCenter
            oSheet.Range(oSheet.Cells(2, 1), oSheet.Cells(2, 14)).VerticalAlignment = Excel.Constants.xlCenter
            oSheet.Range(oSheet.Cells(2, 1), oSheet.Cells(2, 14)).RowHeight = 20
            ' Row 2 holds the file number, a slash and the four-digit year of EntryOn. For
            ' example, FileNo 57 gives "57/" followed by that year. CDate throws on a value that
            ' can't be read as a date, and the Catch block handles that.
            oSheet.Cells(2, 1) = ds.Tables("ExcelScmPlanning").Rows(0).Item("FileNo") & "/" & CDate(ds.Tables("ExcelScmPlanning").Rows(0).Item("EntryOn")).Year

            ' Row 3 is formatted across 35 columns but merged only over columns 1 to 14 for the
            ' shipment text. The department titles written later in row 3 pick up the same height
            ' and alignment.
            oSheet.Range(oSheet.Cells(3, 1), oSheet.Cells(3, 35)).Font.Size = 11
            oSheet.Range(oSheet.Cells(3, 1), oSheet.Cells(3, 35)).RowHeight = 20
            oSheet.Range(oSheet.Cells(3, 1), oSheet.Cells(3, 35)).HorizontalAlignment = Excel.Constants.xlCenter
            oSheet.Range(oSheet.Cells(3, 1), oSheet.Cells(3, 35)).VerticalAlignment = Excel.Constants.xlCenter
            oSheet.Range(oSheet.Cells(3, 1), oSheet.Cells(3, 14)).Merge()
            ' MonthName gives the full month name of ShipmentDate, so month 3 becomes "March",
            ' followed by its year. The order number comes from TextBoxOrderNo, not from the
            ' query.
            oSheet.Cells(3, 1) = "Buyer (" & ds.Tables("ExcelScmPlanning").Rows(0).Item("BuyerName") & ") Proposed Shipment Date: " &
                MonthName(CDate(ds.Tables("ExcelScmPlanning").Rows(0).Item("ShipmentDate")).Date.Month) & " " & Year(ds.Tables("ExcelScmPlanning").Rows(0).Item("ShipmentDate")) & " Order No: " & TextBoxOrderNo.Text
            ' Bold here covers the department titles placed in row 3 at columns 20, 27 and 34.
            oSheet.Range(oSheet.Cells(3, 16), oSheet.Cells(3, 35)).Font.Bold = True

            ' Rows 4 and 5 together form the column header. Row 4 is formatted to column 40 and
            ' row 5 to column 35.
            oSheet.Range(oSheet.Cells(4, 1), oSheet.Cells(4, 40)).RowHeight = 14
            oSheet.Range(oSheet.Cells(4, 1), oSheet.Cells(4, 40)).HorizontalAlignment = Excel.Constants.xlCenter
            oSheet.Range(oSheet.Cells(4, 1), oSheet.Cells(4, 40)).VerticalAlignment = Excel.Constants.xlCenter
            oSheet.Range(oSheet.Cells(4, 1), oSheet.Cells(4, 40)).Font.Bold = True

            oSheet.Range(oSheet.Cells(5, 1), oSheet.Cells(5, 35)).RowHeight = 12
            oSheet.Range(oSheet.Cells(5, 1), oSheet.Cells(5, 35)).HorizontalAlignment = Excel.Constants.xlCenter
            oSheet.Range(oSheet.Cells(5, 1), oSheet.Cells(5, 35)).VerticalAlignment = Excel.Constants.xlCenter
            oSheet.Range(oSheet.Cells(5, 1), oSheet.Cells(5, 35)).Font.Bold = True

            ' Columns 1 to 18 hold style data, and columns 20 to 25, 27 to 32 and 34 to 39 hold
            ' the three department blocks. Columns 19, 26 and 33 stay empty as separators. A
            ' header without sub-columns is merged over rows 4 and 5. ColumnWidth set on one cell
            ' sizes the whole column.
            oSheet.Cells(4, 1) = "SL."
            oSheet.Range(oSheet.Cells(4, 1), oSheet.Cells(4, 1)).ColumnWidth = 2
            oSheet.Range(oSheet.Cells(4, 1), oSheet.Cells(5, 1)).Merge()
            oSheet.Cells(4, 2) = "STYLE NO"
            oSheet.Range(oSheet.Cells(4, 2), oSheet.Cells(4, 2)).ColumnWidth = 18
            oSheet.Range(oSheet.Cells(4, 2), oSheet.Cells(5, 2)).Merge()
            oSheet.Cells(4, 3) = "ORDER QTY"
            oSheet.Range(oSheet.Cells(4, 3), oSheet.Cells(4, 3)).ColumnWidth = 8
            oSheet.Range(oSheet.Cells(4, 3), oSheet.Cells(5, 3)).Merge()
            oSheet.Cells(4, 4) = "STOCK (FG)"
            oSheet.Range(oSheet.Cells(4, 4), oSheet.Cells(4, 4)).ColumnWidth = 8
            oSheet.Range(oSheet.Cells(4, 4), oSheet.Cells(5, 4)).Merge()
            oSheet.Cells(4, 5) = "PROD QTY"
            oSheet.Range(oSheet.Cells(4, 5), oSheet.Cells(4, 5)).ColumnWidth = 8
            oSheet.Range(oSheet.Cells(4, 5), oSheet.Cells(5, 5)).Merge()
            oSheet.Cells(4, 6) = "BPD DATE"
            oSheet.Range(oSheet.Cells(4, 6), oSheet.Cells(4, 6)).ColumnWidth = 10
            oSheet.Range(oSheet.Cells(4, 6), oSheet.Cells(5, 6)).Merge()
            oSheet.Cells(4, 7) = "FPD DATE"
            oSheet.Range(oSheet.Cells(4, 7), oSheet.Cells(4, 7)).ColumnWidth = 10
            oSheet.Range(oSheet.Cells(4, 7), oSheet.Cells(5, 7)).Merge()
            oSheet.Cells(4, 8) = "CTN NO"
            oSheet.Range(oSheet.Cells(4, 8), oSheet.Cells(4, 8)).ColumnWidth = 8
            oSheet.Range(oSheet.Cells(4, 8), oSheet.Cells(5, 8)).Merge()
            oSheet.Cells(4, 9) = "PO NO"
            oSheet.Range(oSheet.Cells(4, 9), oSheet.Cells(4, 9)).ColumnWidth = 9
            oSheet.Range(oSheet.Cells(4, 9), oSheet.Cells(5, 9)).Merge()
            oSheet.Cells(4, 10) = "CBM"
            oSheet.Range(oSheet.Cells(4, 10), oSheet.Cells(4, 10)).ColumnWidth = 8
            oSheet.Range(oSheet.Cells(4, 10), oSheet.Cells(5, 10)).Merge()
            ' Grouped headers are merged across their columns in row 4, and their sub-headers go
            ' one per column in row 5.
            oSheet.Cells(4, 11) = "PACKING DETAILS"
            oSheet.Range(oSheet.Cells(4, 11), oSheet.Cells(4, 13)).Merge()
            oSheet.Cells(5, 11) = "LENGTH"
            oSheet.Range(oSheet.Cells(5, 11), oSheet.Cells(5, 11)).ColumnWidth = 8
            oSheet.Cells(5, 12) = "HIGH"
            ' Column widths for the HIGH and Width sub-columns are set through row 4 cells. The
            ' width still applies to the whole column.
            oSheet.Range(oSheet.Cells(4, 12), oSheet.Cells(4, 12)).ColumnWidth = 8
            oSheet.Cells(5, 13) = "Width"
            oSheet.Range(oSheet.Cells(4, 13), oSheet.Cells(4, 13)).ColumnWidth = 8
            oSheet.Cells(4, 14) = "WEIGHT"
            oSheet.Range(oSheet.Cells(4, 14), oSheet.Cells(4, 15)).Merge()
            oSheet.Cells(5, 14) = "G.W.KGS"
            oSheet.Range(oSheet.Cells(5, 14), oSheet.Cells(5, 14)).ColumnWidth = 10
            oSheet.Cells(5, 15) = "N.W.KGS"
            oSheet.Range(oSheet.Cells(5, 15), oSheet.Cells(5, 15)).ColumnWidth = 10
            oSheet.Cells(4, 16) = "REF"
            oSheet.Range(oSheet.Cells(4, 16), oSheet.Cells(4, 16)).ColumnWidth = 12
            oSheet.Range(oSheet.Cells(4, 16), oSheet.Cells(5, 16)).Merge()
            ' The currency shown in the header is taken from the first plan row only.
            oSheet.Cells(4, 17) = "VALUE " & ds.Tables("ExcelScmPlanning").Rows(0).Item("Currency")
            oSheet.Range(oSheet.Cells(4, 17), oSheet.Cells(4, 18)).Merge()
            oSheet.Cells(5, 17) = "UNIT PRICE"
            oSheet.Range(oSheet.Cells(5, 17), oSheet.Cells(5, 17)).ColumnWidth = 10
            oSheet.Cells(5, 18) = "TOTAL"
            oSheet.Range(oSheet.Cells(5, 18), oSheet.Cells(5, 18)).ColumnWidth = 10

            ' Department blocks share one layout: item name, order quantity, production quantity,
            ' stock quantity, need and unit, each header merged over rows 4 and 5.
            oSheet.Cells(4, 20) = "Materials Name"
            oSheet.Range(oSheet.Cells(4, 20), oSheet.Cells(4, 20)).ColumnWidth = 30
            oSheet.Range(oSheet.Cells(4, 20), oSheet.Cells(5, 20)).Merge()
            oSheet.Cells(4, 21) = "ORDER QTY"
            oSheet.Range(oSheet.Cells(4, 21), oSheet.Cells(4, 21)).ColumnWidth = 10
            oSheet.Range(oSheet.Cells(4, 21), oSheet.Cells(5, 21)).Merge()
            oSheet.Cells(4, 22) = "PROD QTY"
            oSheet.Range(oSheet.Cells(4, 22), oSheet.Cells(4, 22)).ColumnWidth = 10
            oSheet.Range(oSheet.Cells(4, 22), oSheet.Cells(5, 22)).Merge()
            oSheet.Cells(4, 23) = "STOCK QTY"
            oSheet.Range(oSheet.Cells(4, 23), oSheet.Cells(4, 23)).ColumnWidth = 10
            oSheet.Range(oSheet.Cells(4, 23), oSheet.Cells(5, 23)).Merge()
            oSheet.Cells(4, 24) = "NEED"
            oSheet.Range(oSheet.Cells(4, 24), oSheet.Cells(4, 24)).ColumnWidth = 10
            oSheet.Range(oSheet.Cells(4, 24), oSheet.Cells(5, 24)).Merge()
            oSheet.Cells(4, 25) = "UNIT"
            oSheet.Range(oSheet.Cells(4, 25), oSheet.Cells(4, 25)).ColumnWidth = 10
            oSheet.Range(oSheet.Cells(4, 25), oSheet.Cells(5, 25)).Merge()

            ' Row 3 carries each department's title across its six columns, filled with a color
            ' that the matching summary title reuses below the totals.
            oSheet.Cells(3, 20) = "CUTTING ITEMS"
            oSheet.Range(oSheet.Cells(3, 20), oSheet.Cells(3, 25)).Merge()
            oSheet.Range(oSheet.Cells(3, 20), oSheet.Cells(3, 25)).Interior.Color = Color.SkyBlue
            oSheet.Cells(4, 20) = "Materials Name"
            oSheet.Range(oSheet.Cells(4, 20), oSheet.Cells(4, 20)).ColumnWidth = 30
            oSheet.Range(oSheet.Cells(4, 20), oSheet.Cells(5, 20)).Merge()
            oSheet.Cells(4, 21) = "ORDER QTY"
            oSheet.Range(oSheet.Cells(4, 21), oSheet.Cells(4, 21)).ColumnWidth = 10
            oSheet.Range(oSheet.Cells(4, 21), oSheet.Cells(5, 21)).Merge()
            oSheet.Cells(4, 22) = "PROD QTY"
            oSheet.Range(oSheet.Cells(4, 22), oSheet.Cells(4, 22)).ColumnWidth = 10
            oSheet.Range(oSheet.Cells(4, 22), oSheet.Cells(5, 22)).Merge()
            oSheet.Cells(4, 23) = "STOCK QTY"
            oSheet.Range(oSheet.Cells(4, 23), oSheet.Cells(4, 23)).ColumnWidth = 10
            oSheet.Range(oSheet.Cells(4, 23), oSheet.Cells(5, 23)).Merge()
            oSheet.Cells(4, 24) = "NEED"
            oSheet.Range(oSheet.Cells(4, 24), oSheet.Cells(4, 24)).ColumnWidth = 10
            oSheet.Range(oSheet.Cells(4, 24), oSheet.Cells(5, 24)).Merge()
            oSheet.Cells(4, 25) = "UNIT"
            oSheet.Range(oSheet.Cells(4, 25), oSheet.Cells(4, 25)).ColumnWidth = 10
            oSheet.Range(oSheet.Cells(4, 25), oSheet.Cells(5, 25)).Merge()

            ' The sewing block uses columns 27 to 32, the same layout shifted seven columns right
            ' of the cutting block.
            oSheet.Cells(3, 27) = "SEWING ITEMS"
            oSheet.Range(oSheet.Cells(3, 27), oSheet.Cells(3, 32)).Merge()
            oSheet.Range(oSheet.Cells(3, 27), oSheet.Cells(3, 32)).Interior.Color = System.Drawing.Color.MistyRose
            oSheet.Cells(4, 27) = "Materials Name"
            oSheet.Range(oSheet.Cells(4, 27), oSheet.Cells(4, 27)).ColumnWidth = 30
            oSheet.Range(oSheet.Cells(4, 27), oSheet.Cells(5, 27)).Merge()
            oSheet.Cells(4, 28) = "ORDER QTY"
            oSheet.Range(oSheet.Cells(4, 28), oSheet.Cells(4, 28)).ColumnWidth = 10
            oSheet.Range(oSheet.Cells(4, 28), oSheet.Cells(5, 28)).Merge()
            oSheet.Cells(4, 29) = "PROD QTY"
            oSheet.Range(oSheet.Cells(4, 29), oSheet.Cells(4, 29)).ColumnWidth = 10
            oSheet.Range(oSheet.Cells(4, 29), oSheet.Cells(5, 29)).Merge()
            oSheet.Cells(4, 30) = "STOCK QTY"
            oSheet.Range(oSheet.Cells(4, 30), oSheet.Cells(4, 30)).ColumnWidth = 10
            oSheet.Range(oSheet.Cells(4, 30), oSheet.Cells(5, 30)).Merge()
            oSheet.Cells(4, 31) = "NEED"
            oSheet.Range(oSheet.Cells(4, 31), oSheet.Cells(4, 31)).ColumnWidth = 10
            oSheet.Range(oSheet.Cells(4, 31), oSheet.Cells(5, 31)).Merge()
            oSheet.Cells(4, 32) = "UNIT"
            oSheet.Range(oSheet.Cells(4, 32), oSheet.Cells(4, 32)).ColumnWidth = 10
            oSheet.Range(oSheet.Cells(4, 32), oSheet.Cells(5, 32)).Merge()

            ' The finishing block uses columns 34 to 39, again seven columns further right.
            oSheet.Cells(3, 34) = "FINISHING ITEMS"
            oSheet.Range(oSheet.Cells(3, 34), oSheet.Cells(3, 39)).Merge()
            oSheet.Range(oSheet.Cells(3, 34), oSheet.Cells(3, 39)).Interior.Color = System.Drawing.Color.Honeydew
            oSheet.Cells(4, 34) = "Materials Name"
            oSheet.Range(oSheet.Cells(4, 34), oSheet.Cells(4, 34)).ColumnWidth = 30
            oSheet.Range(oSheet.Cells(4, 34), oSheet.Cells(5, 34)).Merge()
            oSheet.Cells(4, 35) = "ORDER QTY"
            oSheet.Range(oSheet.Cells(4, 35), oSheet.Cells(4, 35)).ColumnWidth = 10
            oSheet.Range(oSheet.Cells(4, 35), oSheet.Cells(5, 35)).Merge()
            oSheet.Cells(4, 36) = "PROD QTY"
            oSheet.Range(oSheet.Cells(4, 36), oSheet.Cells(4, 36)).ColumnWidth = 10
            oSheet.Range(oSheet.Cells(4, 36), oSheet.Cells(5, 36)).Merge()
            oSheet.Cells(4, 37) = "STOCK QTY"
            oSheet.Range(oSheet.Cells(4, 37), oSheet.Cells(4, 37)).ColumnWidth = 10
            oSheet.Range(oSheet.Cells(4, 37), oSheet.Cells(5, 37)).Merge()
            oSheet.Cells(4, 38) = "NEED"
            oSheet.Range(oSheet.Cells(4, 38), oSheet.Cells(4, 38)).ColumnWidth = 10
            oSheet.Range(oSheet.Cells(4, 38), oSheet.Cells(5, 38)).Merge()
            oSheet.Cells(4, 39) = "UNIT"
            oSheet.Range(oSheet.Cells(4, 39), oSheet.Cells(4, 39)).ColumnWidth = 10
            oSheet.Range(oSheet.Cells(4, 39), oSheet.Cells(5, 39)).Merge()

            ' Running totals for the Total row. Each is added to once per style row inside the
            ' loop.
            Dim sumQty As Double = 0
            Dim sumCtn As Double = 0
            Dim sumCbm As Double = 0
            Dim sumLength As Double = 0
            Dim sumHeight As Double = 0
            Dim sumWidth As Double = 0
            Dim sumGW As Double = 0
            Dim sumNW As Double = 0
            Dim noOfStyles As Integer = ds.Tables("ExcelScmPlanning").Rows.Count
            ' Item counts for the current style only. They are overwritten on every pass and feed
            ' the band height.
            Dim cutItmCount As Integer = 0
            Dim swgItmCount As Integer = 0
            Dim finItmCount As Integer = 0
            ' lastCountRow is the number of sheet rows used by earlier bands. The current style's
            ' first row is lastCountRow + 6, because rows 1 to 5 are titles and header.
            Dim maxItemsCountInRow As Integer = 0
            Dim lastCountRow As Integer = 0

            ' One pass per plan row in SN order. Each pass writes one band and then moves
            ' lastCountRow past it.
            For i As Integer = 0 To ds.Tables("ExcelScmPlanning").Rows.Count - 1
                ' The serial number is the row's position in the sorted result, counting from 1.
                oSheet.Cells(lastCountRow + 6, 1) = i + 1
                oSheet.Cells(lastCountRow + 6, 2) = ds.Tables("ExcelScmPlanning").Rows(i).Item("StyleNo")
                oSheet.Cells(lastCountRow + 6, 3) = ds.Tables("ExcelScmPlanning").Rows(i).Item("QTY")
                oSheet.Cells(lastCountRow + 6, 4) = ds.Tables("ExcelScmPlanning").Rows(i).Item("FinishedGoodStock")
                oSheet.Cells(lastCountRow + 6, 5) = ds.Tables("ExcelScmPlanning").Rows(i).Item("ProductionQuantity")
                oSheet.Cells(lastCountRow + 6, 6) = ds.Tables("ExcelScmPlanning").Rows(i).Item("BuyerProposedDeliveryDate")
                oSheet.Cells(lastCountRow + 6, 7) = ds.Tables("ExcelScmPlanning").Rows(i).Item("FactoryProposedDeliveryDate")
                oSheet.Cells(lastCountRow + 6, 8) = ds.Tables("ExcelScmPlanning").Rows(i).Item("CTN")
                oSheet.Cells(lastCountRow + 6, 9) = ds.Tables("ExcelScmPlanning").Rows(i).Item("PONo")
                oSheet.Cells(lastCountRow + 6, 10) = ds.Tables("ExcelScmPlanning").Rows(i).Item("CBM")

                oSheet.Cells(lastCountRow + 6, 11) = ds.Tables("ExcelScmPlanning").Rows(i).Item("PackingLength")
                oSheet.Cells(lastCountRow + 6, 12) = ds.Tables("ExcelScmPlanning").Rows(i).Item("PackingHeight")
                oSheet.Cells(lastCountRow + 6, 13) = ds.Tables("ExcelScmPlanning").Rows(i).Item("PackingWidth")
                oSheet.Cells(lastCountRow + 6, 14) = ds.Tables("ExcelScmPlanning").Rows(i).Item("GrossWeight")
                oSheet.Cells(lastCountRow + 6, 15) = ds.Tables("ExcelScmPlanning").Rows(i).Item("NetWeight")
                oSheet.Cells(lastCountRow + 6, 16) = ds.Tables("ExcelScmPlanning").Rows(i).Item("RefNo")

                ' Cutting items (Department 1) for this plan, style and buyer delivery date, from
                ' both the final and the draft item tables. Matching on the delivery date means
                ' the same style with two dates gets two separate item lists. The scalar subquery
                ' adds each item's unit from scm_items.
                SqlText = "select *,(select ItemUnit from scm_items Where ItemName=spi.ItemName) as Unit from scm_PlanningItems as spi Where PlanNo=? and DepartmentName='Department 1'" _
                & " and StyleNo=? and BuyerProposedDeliveryDate=? Union" _
                & " select *,(select ItemUnit from scm_items Where ItemName=spid.ItemName) as Unit from scm_PlanningItems_Draft as spid Where PlanNo=? and DepartmentName='Department 1'" _
                & " and StyleNo=? and BuyerProposedDeliveryDate=? Order by SN"
                da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
                ' Placeholder order is plan, style and date for the final table, then the same
                ' three for the draft table, following the ? order in the SQL text.
                da.SelectCommand.Parameters.AddWithValue("@PlanNo", TextBoxPlanNumber.Text)
                da.SelectCommand.Parameters.AddWithValue("@StyleNo", ds.Tables("ExcelScmPlanning").Rows(i).Item("StyleNo"))
                da.SelectCommand.Parameters.AddWithValue("@DeliveryDate", ds.Tables("ExcelScmPlanning").Rows(i).Item("BuyerProposedDeliveryDate"))
                da.SelectCommand.Parameters.AddWithValue("@PlanNoDraft", TextBoxPlanNumber.Text)
                da.SelectCommand.Parameters.AddWithValue("@StyleNoDraft", ds.Tables("ExcelScmPlanning").Rows(i).Item("StyleNo"))
                da.SelectCommand.Parameters.AddWithValue("@DeliveryDateDraft", ds.Tables("ExcelScmPlanning").Rows(i).Item("BuyerProposedDeliveryDate"))
                ' Each style refills the same named table, so it is cleared first to keep only
                ' this style's items.
                If Not ds.Tables("ExcelScmPlanningItemsCutting") Is Nothing Then ds.Tables("ExcelScmPlanningItemsCutting").Clear()
                da.Fill(ds, "ExcelScmPlanningItemsCutting")
                cutItmCount = ds.Tables("ExcelScmPlanningItemsCutting").Rows.Count
                Dim tbl As DataTable = ds.Tables("ExcelScmPlanningItemsCutting")
                ' The first item sits on the style's own row, and item j goes j rows below it. For
                ' example, with lastCountRow 5, the third item (j = 2) lands on row 13.
                For j = 0 To tbl.Rows.Count - 1
                    oSheet.Cells(lastCountRow + 6 + j, 20) = tbl.Rows(j).Item("ItemName")
                    oSheet.Cells(lastCountRow + 6 + j, 21) = tbl.Rows(j).Item("OrderQty")
                    oSheet.Cells(lastCountRow + 6 + j, 22) = tbl.Rows(j).Item("ProductionRequired")
                    oSheet.Cells(lastCountRow + 6 + j, 23) = tbl.Rows(j).Item("StockQty")
                    oSheet.Cells(lastCountRow + 6 + j, 24) = tbl.Rows(j).Item("NeedQty")
                    oSheet.Cells(lastCountRow + 6 + j, 25) = tbl.Rows(j).Item("Unit")
                Next
                tbl = Nothing

                ' Sewing items (Department 2), with the same filter and parameter order as the
                ' cutting query, written to columns 27 to 32.
                SqlText = "select *,(select ItemUnit from scm_items Where ItemName=spi.ItemName) as Unit from scm_PlanningItems as spi Where PlanNo=? and DepartmentName='Department 2'" _
                    & " and StyleNo=? and BuyerProposedDeliveryDate=? Union" _
                & " select *,(select ItemUnit from scm_items Where ItemName=spid.ItemName) as Unit from scm_PlanningItems_Draft as spid Where PlanNo=? and DepartmentName='Department 2'" _
                & " and StyleNo=? and BuyerProposedDeliveryDate=? Order By SN"
                da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
                da.SelectCommand.Parameters.AddWithValue("@PlanNo", TextBoxPlanNumber.Text)
                da.SelectCommand.Parameters.AddWithValue("@StyleNo", ds.Tables("ExcelScmPlanning").Rows(i).Item("StyleNo"))
                da.SelectCommand.Parameters.AddWithValue("@DeliveryDate", ds.Tables("ExcelScmPlanning").Rows(i).Item("BuyerProposedDeliveryDate"))
                da.SelectCommand.Parameters.AddWithValue("@PlanNoDraft", TextBoxPlanNumber.Text)
                da.SelectCommand.Parameters.AddWithValue("@StyleNoDraft", ds.Tables("ExcelScmPlanning").Rows(i).Item("StyleNo"))
                da.SelectCommand.Parameters.AddWithValue("@DeliveryDateDraft", ds.Tables("ExcelScmPlanning").Rows(i).Item("BuyerProposedDeliveryDate"))
                If Not ds.Tables("ExcelScmPlanningItemsSwing") Is Nothing Then ds.Tables("ExcelScmPlanningItemsSwing").Clear()
                da.Fill(ds, "ExcelScmPlanningItemsSwing")
                swgItmCount = ds.Tables("ExcelScmPlanningItemsSwing").Rows.Count
                tbl = ds.Tables("ExcelScmPlanningItemsSwing")
                For j = 0 To tbl.Rows.Count - 1
                    oSheet.Cells(lastCountRow + 6 + j, 27) = tbl.Rows(j).Item("ItemName")
                    oSheet.Cells(lastCountRow + 6 + j, 28) = tbl.Rows(j).Item("OrderQty")
                    oSheet.Cells(lastCountRow + 6 + j, 29) = tbl.Rows(j).Item("ProductionRequired")
                    oSheet.Cells(lastCountRow + 6 + j, 30) = tbl.Rows(j).Item("StockQty")
                    oSheet.Cells(lastCountRow + 6 + j, 31) = tbl.Rows(j).Item("NeedQty")
                    ' DataRow looks up the column name case-insensitively when there is no exact
                    ' match, so "UNIT" reads the Unit column.
                    oSheet.Cells(lastCountRow + 6 + j, 32) = tbl.Rows(j).Item("UNIT")
                Next
                tbl = Nothing

                ' Finishing items (Department 3), with the same filter and parameter order,
                ' written to columns 34 to 39.
                SqlText = "select *,(select ItemUnit from scm_items Where ItemName=spi.ItemName) as Unit from scm_PlanningItems as spi Where PlanNo=? and DepartmentName='Department 3'" _
                    & " and StyleNo=? and BuyerProposedDeliveryDate=? Union" _
                & " select *,(select ItemUnit from scm_items Where ItemName=spid.ItemName) as Unit from scm_PlanningItems_Draft as spid Where PlanNo=? and DepartmentName='Department 3'" _
                & " and StyleNo=? and BuyerProposedDeliveryDate=? Order by SN"
                da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
                da.SelectCommand.Parameters.AddWithValue("@PlanNo", TextBoxPlanNumber.Text)
                da.SelectCommand.Parameters.AddWithValue("@StyleNo", ds.Tables("ExcelScmPlanning").Rows(i).Item("StyleNo"))
                da.SelectCommand.Parameters.AddWithValue("@DeliveryDate", ds.Tables("ExcelScmPlanning").Rows(i).Item("BuyerProposedDeliveryDate"))
                da.SelectCommand.Parameters.AddWithValue("@PlanNoDraft", TextBoxPlanNumber.Text)
                da.SelectCommand.Parameters.AddWithValue("@StyleNoDraft", ds.Tables("ExcelScmPlanning").Rows(i).Item("StyleNo"))
                da.SelectCommand.Parameters.AddWithValue("@DeliveryDateDraft", ds.Tables("ExcelScmPlanning").Rows(i).Item("BuyerProposedDeliveryDate"))
                If Not ds.Tables("ExcelScmPlanningItemsFinishing") Is Nothing Then ds.Tables("ExcelScmPlanningItemsFinishing").Clear()
                da.Fill(ds, "ExcelScmPlanningItemsFinishing")
                finItmCount = ds.Tables("ExcelScmPlanningItemsFinishing").Rows.Count
                tbl = ds.Tables("ExcelScmPlanningItemsFinishing")
                For j = 0 To tbl.Rows.Count - 1
                    oSheet.Cells(lastCountRow + 6 + j, 34) = tbl.Rows(j).Item("ItemName")
                    oSheet.Cells(lastCountRow + 6 + j, 35) = tbl.Rows(j).Item("OrderQty")
                    oSheet.Cells(lastCountRow + 6 + j, 36) = tbl.Rows(j).Item("ProductionRequired")
                    oSheet.Cells(lastCountRow + 6 + j, 37) = tbl.Rows(j).Item("StockQty")
                    oSheet.Cells(lastCountRow + 6 + j, 38) = tbl.Rows(j).Item("NeedQty")
                    oSheet.Cells(lastCountRow + 6 + j, 39) = tbl.Rows(j).Item("Unit")
                Next
                tbl = Nothing

                ' Val reads the leading number from each value's text form. A value that doesn't
                ' start with a number adds 0 instead of throwing.
                sumQty += Val(ds.Tables("ExcelScmPlanning").Rows(i).Item("QTY"))
                sumCtn += Val(ds.Tables("ExcelScmPlanning").Rows(i).Item("CTN"))
                sumCbm += Val(ds.Tables("ExcelScmPlanning").Rows(i).Item("CBM"))

                ' Carton dimensions and weights are totaled the same way as the quantities.
                sumLength += Val(ds.Tables("ExcelScmPlanning").Rows(i).Item("PackingLength"))
                sumHeight += Val(ds.Tables("ExcelScmPlanning").Rows(i).Item("PackingHeight"))
                sumWidth += Val(ds.Tables("ExcelScmPlanning").Rows(i).Item("PackingWidth"))
                sumGW += Val(ds.Tables("ExcelScmPlanning").Rows(i).Item("GrossWeight"))
                sumNW += Val(ds.Tables("ExcelScmPlanning").Rows(i).Item("NetWeight"))

                maxItemsCountInRow = 0
                ' Band height is the largest item count of the three departments, and at least the
                ' style's own row. For example, 3 cutting, 5 sewing and 2 finishing items give a
                ' 5-row band, and the shorter lists leave blank cells below them.
                maxItemsCountInRow = IIf(cutItmCount > swgItmCount, cutItmCount, swgItmCount)
                maxItemsCountInRow = IIf(maxItemsCountInRow > finItmCount, maxItemsCountInRow, finItmCount)
                ' Without this floor, a style with no items would get a band of 0 rows, and the
                ' next style would overwrite its row.
                If maxItemsCountInRow < 1 Then maxItemsCountInRow = 1

                ' This takes the last digit of the zero-based index to pick one of ten fills, so
                ' the band colors repeat every ten styles. For example, i = 12 gives "2". Digits 3
                ' and 6 give the same fill.
                Dim stringLast As String = i.ToString().Substring(i.ToString().Length - 1, 1)
                If stringLast = "0" Then
                    ' Each fill covers the band's rows, lastCountRow + 6 through lastCountRow +
                    ' maxItemsCountInRow + 5, in the four blocks, leaving separator columns 19, 26
                    ' and 33 unfilled.
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 1), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 18)).Interior.Color = RGB(242, 242, 242)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 20), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 25)).Interior.Color = RGB(242, 242, 242)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 27), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 32)).Interior.Color = RGB(242, 242, 242)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 34), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 39)).Interior.Color = RGB(242, 242, 242)
                ElseIf stringLast = "1" Then
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 1), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 18)).Interior.Color = RGB(255, 230, 153)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 20), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 25)).Interior.Color = RGB(255, 230, 153)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 27), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 32)).Interior.Color = RGB(255, 230, 153)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 34), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 39)).Interior.Color = RGB(255, 230, 153)
                ElseIf stringLast = "2" Then
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 1), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 18)).Interior.Color = RGB(252, 228, 214)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 20), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 25)).Interior.Color = RGB(252, 228, 214)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 27), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 32)).Interior.Color = RGB(252, 228, 214)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 34), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 39)).Interior.Color = RGB(252, 228, 214)
                ElseIf stringLast = "3" Then
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 1), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 18)).Interior.Color = RGB(221, 235, 247)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 20), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 25)).Interior.Color = RGB(221, 235, 247)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 27), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 32)).Interior.Color = RGB(221, 235, 247)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 34), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 39)).Interior.Color = RGB(221, 235, 247)
                ElseIf stringLast = "4" Then
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 1), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 18)).Interior.Color = RGB(255, 242, 204)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 20), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 25)).Interior.Color = RGB(255, 242, 204)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 27), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 32)).Interior.Color = RGB(255, 242, 204)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 34), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 39)).Interior.Color = RGB(255, 242, 204)
                ElseIf stringLast = "5" Then
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 1), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 18)).Interior.Color = RGB(226, 239, 218)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 20), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 25)).Interior.Color = RGB(226, 239, 218)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 27), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 32)).Interior.Color = RGB(226, 239, 218)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 34), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 39)).Interior.Color = RGB(226, 239, 218)
                ElseIf stringLast = "6" Then
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 1), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 18)).Interior.Color = RGB(221, 235, 247)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 20), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 25)).Interior.Color = RGB(221, 235, 247)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 27), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 32)).Interior.Color = RGB(221, 235, 247)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 34), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 39)).Interior.Color = RGB(221, 235, 247)
                ElseIf stringLast = "7" Then
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 1), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 18)).Interior.Color = RGB(218, 244, 254)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 20), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 25)).Interior.Color = RGB(218, 244, 254)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 27), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 32)).Interior.Color = RGB(218, 244, 254)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 34), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 39)).Interior.Color = RGB(218, 244, 254)
                ElseIf stringLast = "8" Then
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 1), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 18)).Interior.Color = RGB(245, 227, 234)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 20), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 25)).Interior.Color = RGB(245, 227, 234)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 27), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 32)).Interior.Color = RGB(245, 227, 234)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 34), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 39)).Interior.Color = RGB(245, 227, 234)
                Else
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 1), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 18)).Interior.Color = RGB(220, 252, 234)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 20), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 25)).Interior.Color = RGB(220, 252, 234)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 27), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 32)).Interior.Color = RGB(220, 252, 234)
                    oSheet.Range(oSheet.Cells(lastCountRow + 6, 34), oSheet.Cells(lastCountRow + maxItemsCountInRow + 5, 39)).Interior.Color = RGB(220, 252, 234)
                End If

                ' This moves past the band. For example, a first band of 5 rows covers rows 6 to
                ' 10 and leaves lastCountRow at 5, so the next style starts on row 11.
                lastCountRow += maxItemsCountInRow
            Next

            ' The Total row comes directly after the last band, at lastCountRow + 6. Bold is
            ' applied over three rows, columns 2 to 11.
            oSheet.Range(oSheet.Cells(lastCountRow + 6, 2), oSheet.Cells(lastCountRow + 8, 11)).Font.Bold = True
            oSheet.Cells(lastCountRow + 6, 2) = "Total"

            ' Each total goes in the same column as the values it sums. Columns with no running
            ' total stay blank.
            oSheet.Cells(lastCountRow + 6, 3) = sumQty
            oSheet.Cells(lastCountRow + 6, 8) = sumCtn
            oSheet.Cells(lastCountRow + 6, 10) = sumCbm

            oSheet.Cells(lastCountRow + 6, 11) = sumLength
            oSheet.Cells(lastCountRow + 6, 12) = sumHeight
            oSheet.Cells(lastCountRow + 6, 13) = sumWidth
            oSheet.Cells(lastCountRow + 6, 14) = sumGW
            oSheet.Cells(lastCountRow + 6, 15) = sumNW

            ' The summary title row (lastCountRow + 8) and its header row (lastCountRow + 9) are
            ' formatted across all three department blocks.
            oSheet.Range(oSheet.Cells(lastCountRow + 8, 20), oSheet.Cells(lastCountRow + 8, 39)).RowHeight = 12
            oSheet.Range(oSheet.Cells(lastCountRow + 8, 20), oSheet.Cells(lastCountRow + 8, 39)).HorizontalAlignment = Excel.Constants.xlCenter
            oSheet.Range(oSheet.Cells(lastCountRow + 8, 20), oSheet.Cells(lastCountRow + 8, 39)).VerticalAlignment = Excel.Constants.xlCenter
            oSheet.Range(oSheet.Cells(lastCountRow + 8, 20), oSheet.Cells(lastCountRow + 8, 39)).Font.Bold = True

            oSheet.Range(oSheet.Cells(lastCountRow + 9, 20), oSheet.Cells(lastCountRow + 9, 39)).RowHeight = 12
            oSheet.Range(oSheet.Cells(lastCountRow + 9, 20), oSheet.Cells(lastCountRow + 9, 39)).HorizontalAlignment = Excel.Constants.xlCenter
            oSheet.Range(oSheet.Cells(lastCountRow + 9, 20), oSheet.Cells(lastCountRow + 9, 39)).VerticalAlignment = Excel.Constants.xlCenter
            oSheet.Range(oSheet.Cells(lastCountRow + 9, 20), oSheet.Cells(lastCountRow + 9, 39)).Font.Bold = True

            ' Department 1 summary, from the final and draft summary tables. UNION drops identical
            ' rows, and there is no Order By, so rows come in whatever order the database returns.
            ' The same subquery pattern supplies the unit.
            SqlText = "select ItemName, StockQty, NeedQty, RequiredProd, (Select ItemUnit from scm_Items where scm_Items.ItemName=scm_PlanningItemSummary.ItemName) as Unit from scm_PlanningItemSummary Where PlanNo=? and DepartmentName='Department 1'" _
            & " Union select ItemName, StockQty, NeedQty, RequiredProd, (Select ItemUnit from scm_Items where scm_Items.ItemName=scm_PlanningItemSummary_Draft.ItemName) as Unit from scm_PlanningItemSummary_Draft Where PlanNo=? and DepartmentName='Department 1'"
            da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand.Parameters.AddWithValue("@PlanNo", TextBoxPlanNumber.Text)
            da.SelectCommand.Parameters.AddWithValue("@PlanNoDraft", TextBoxPlanNumber.Text)
            If Not ds.Tables("ExcelScmPlanningItemsSummary") Is Nothing Then ds.Tables("ExcelScmPlanningItemsSummary").Clear()
            da.Fill(ds, "ExcelScmPlanningItemsSummary")
            ' maxItemSummaryRows starts at the cutting summary count and is raised by the other
            ' two, so it ends as the longest summary list.
            Dim maxItemSummaryRows As Integer = ds.Tables("ExcelScmPlanningItemsSummary").Rows.Count

            ' Layout under the totals: the title at lastCountRow + 8, the headers at + 9 and the
            ' items from + 10 down. The ORDER QTY column of each block is left empty in the
            ' summary.
            oSheet.Range(oSheet.Cells(lastCountRow + 8, 20), oSheet.Cells(lastCountRow + 8, 25)).Merge()
            oSheet.Cells(lastCountRow + 8, 20) = "CUTTING ITEMS SUMMARY"
            oSheet.Range(oSheet.Cells(lastCountRow + 8, 20), oSheet.Cells(lastCountRow + 8, 25)).Interior.Color = Color.SkyBlue
            oSheet.Cells(lastCountRow + 9, 20) = "ITEM"
            oSheet.Cells(lastCountRow + 9, 22) = "PROD QTY"
            oSheet.Cells(lastCountRow + 9, 23) = "STOCK QTY"
            oSheet.Cells(lastCountRow + 9, 24) = "NEED"
            oSheet.Cells(lastCountRow + 9, 25) = "UNIT"
            Dim tbl1 As DataTable = ds.Tables("ExcelScmPlanningItemsSummary")
            ' Summary item i goes on row lastCountRow + 10 + i. With lastCountRow 7, the first
            ' item is on row 17.
            For i = 0 To tbl1.Rows.Count - 1
                oSheet.Cells(lastCountRow + 10 + i, 20) = tbl1.Rows(i).Item("ItemName")
                oSheet.Cells(lastCountRow + 10 + i, 22) = tbl1.Rows(i).Item("RequiredProd")
                oSheet.Cells(lastCountRow + 10 + i, 23) = tbl1.Rows(i).Item("StockQty")
                oSheet.Cells(lastCountRow + 10 + i, 24) = tbl1.Rows(i).Item("NeedQty")
                oSheet.Cells(lastCountRow + 10 + i, 25) = tbl1.Rows(i).Item("Unit")
            Next
            tbl1 = Nothing

            ' Sewing summary. It reuses the summary table name, so the cutting rows, already
            ' written to the sheet, are cleared before filling.
            SqlText = "select ItemName, StockQty, NeedQty, RequiredProd, (Select ItemUnit from scm_Items where scm_Items.ItemName=scm_PlanningItemSummary.ItemName) as Unit from scm_PlanningItemSummary Where PlanNo=? and DepartmentName='Department 2'" _
            & " union select ItemName, StockQty, NeedQty, RequiredProd, (Select ItemUnit from scm_Items where scm_Items.ItemName=scm_PlanningItemSummary_Draft.ItemName) as Unit from scm_PlanningItemSummary_Draft Where PlanNo=? and DepartmentName='Department 2'"
            da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand.Parameters.AddWithValue("@PlanNo", TextBoxPlanNumber.Text)
            da.SelectCommand.Parameters.AddWithValue("@PlanNoDraft", TextBoxPlanNumber.Text)
            If Not ds.Tables("ExcelScmPlanningItemsSummary") Is Nothing Then ds.Tables("ExcelScmPlanningItemsSummary").Clear()
            da.Fill(ds, "ExcelScmPlanningItemsSummary")
            ' IIf returns Object, and the result is converted back to Integer on assignment. The
            ' larger of the running maximum and this department's count is kept.
            maxItemSummaryRows = IIf(maxItemSummaryRows > ds.Tables("ExcelScmPlanningItemsSummary").Rows.Count, maxItemSummaryRows, ds.Tables("ExcelScmPlanningItemsSummary").Rows.Count)

            oSheet.Range(oSheet.Cells(lastCountRow + 8, 27), oSheet.Cells(lastCountRow + 8, 32)).Merge()
            oSheet.Cells(lastCountRow + 8, 27) = "SEWING ITEMS SUMMARY"
            oSheet.Range(oSheet.Cells(lastCountRow + 8, 27), oSheet.Cells(lastCountRow + 8, 32)).Interior.Color = System.Drawing.Color.MistyRose
            oSheet.Cells(lastCountRow + 9, 27) = "ITEM"
            oSheet.Cells(lastCountRow + 9, 29) = "PROD QTY"
            oSheet.Cells(lastCountRow + 9, 30) = "STOCK QTY"
            oSheet.Cells(lastCountRow + 9, 31) = "NEED"
            oSheet.Cells(lastCountRow + 9, 32) = "UNIT"
            tbl1 = ds.Tables("ExcelScmPlanningItemsSummary")
            For i = 0 To tbl1.Rows.Count - 1
                oSheet.Cells(lastCountRow + 10 + i, 27) = tbl1.Rows(i).Item("ItemName")
                oSheet.Cells(lastCountRow + 10 + i, 29) = tbl1.Rows(i).Item("RequiredProd")
                oSheet.Cells(lastCountRow + 10 + i, 30) = tbl1.Rows(i).Item("StockQty")
                oSheet.Cells(lastCountRow + 10 + i, 31) = tbl1.Rows(i).Item("NeedQty")
                oSheet.Cells(lastCountRow + 10 + i, 32) = tbl1.Rows(i).Item("Unit")
            Next
            tbl1 = Nothing

            ' Finishing summary, with the same pattern written to columns 34 to 39.
            SqlText = "select ItemName, StockQty, NeedQty, RequiredProd, (Select ItemUnit from scm_Items where scm_Items.ItemName=scm_PlanningItemSummary.ItemName) as Unit from scm_PlanningItemSummary Where PlanNo=? and DepartmentName='Department 3'" _
            & " Union select ItemName, StockQty, NeedQty, RequiredProd, (Select ItemUnit from scm_Items where scm_Items.ItemName=scm_PlanningItemSummary_Draft.ItemName) as Unit from scm_PlanningItemSummary_Draft Where PlanNo=? and DepartmentName='Department 3'"
            da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand.Parameters.AddWithValue("@PlanNo", TextBoxPlanNumber.Text)
            da.SelectCommand.Parameters.AddWithValue("@PlanNoDraft", TextBoxPlanNumber.Text)
            If Not ds.Tables("ExcelScmPlanningItemsSummary") Is Nothing Then ds.Tables("ExcelScmPlanningItemsSummary").Clear()
            da.Fill(ds, "ExcelScmPlanningItemsSummary")
            ' After this line, maxItemSummaryRows holds the largest of the three summary counts.
            maxItemSummaryRows = IIf(maxItemSummaryRows > ds.Tables("ExcelScmPlanningItemsSummary").Rows.Count, maxItemSummaryRows, ds.Tables("ExcelScmPlanningItemsSummary").Rows.Count)

            oSheet.Range(oSheet.Cells(lastCountRow + 8, 34), oSheet.Cells(lastCountRow + 8, 39)).Merge()
            oSheet.Cells(lastCountRow + 8, 34) = "FINISHING ITEMS SUMMARY"
            oSheet.Range(oSheet.Cells(lastCountRow + 8, 34), oSheet.Cells(lastCountRow + 8, 39)).Interior.Color = System.Drawing.Color.Honeydew
            oSheet.Cells(lastCountRow + 9, 34) = "ITEM"
            oSheet.Cells(lastCountRow + 9, 36) = "PROD QTY"
            oSheet.Cells(lastCountRow + 9, 37) = "STOCK QTY"
            oSheet.Cells(lastCountRow + 9, 38) = "NEED"
            oSheet.Cells(lastCountRow + 9, 39) = "UNIT"
            tbl1 = ds.Tables("ExcelScmPlanningItemsSummary")
            For i = 0 To tbl1.Rows.Count - 1
                oSheet.Cells(lastCountRow + 10 + i, 34) = tbl1.Rows(i).Item("ItemName")
                oSheet.Cells(lastCountRow + 10 + i, 36) = tbl1.Rows(i).Item("RequiredProd")
                oSheet.Cells(lastCountRow + 10 + i, 37) = tbl1.Rows(i).Item("StockQty")
                oSheet.Cells(lastCountRow + 10 + i, 38) = tbl1.Rows(i).Item("NeedQty")
                oSheet.Cells(lastCountRow + 10 + i, 39) = tbl1.Rows(i).Item("Unit")
            Next
            tbl1 = Nothing

            ' The row between the totals and the summaries is merged across all 39 columns as a
            ' spacer.
            oSheet.Range(oSheet.Cells(lastCountRow + 7, 1), oSheet.Cells(lastCountRow + 7, 39)).Merge()
            ' Columns 1 to 19 are merged into one empty block beside the summaries. It spans the
            ' title row, the header row and the longest list. For example, with counts 4, 6 and 2,
            ' the maximum is 6, so the block covers rows + 8 through + 15.
            oSheet.Range(oSheet.Cells(lastCountRow + 8, 1), oSheet.Cells(lastCountRow + maxItemSummaryRows + 9, 19)).Merge()
            ' The selection is saved with the workbook, so the file opens with the spacer row
            ' selected.
            oSheet.Range(oSheet.Cells(lastCountRow + 7, 1), oSheet.Cells(lastCountRow + 7, 39)).Select()

            ' Thin continuous borders go over the whole rectangle Excel reports as used. Blank
            ' separator columns and the blank cells below shorter item lists get grid lines too.
            With oSheet.UsedRange.Borders
                .LineStyle = Excel.XlLineStyle.xlContinuous
                .Weight = Excel.XlBorderWeight.xlThin
                .ColorIndex = Excel.XlColorIndex.xlColorIndexAutomatic
            End With

            ' On success, close, quit and release follow the save. On any earlier error the
            ' Catch shows the message, closes the workbook, quits Excel and restores the cursor.
            oBook.SaveAs(FileName)

            ' The workbook was just saved, so closing it raises no save prompt. Quitting then ends
            ' the Excel instance started above.
            oBook.Close()
            oBook = Nothing
            oApp.quit()
            oApp = Nothing
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' Any failure in the query, formatting or save steps lands here with the exception
            ' text shown.
            MessageBox.Show(ex.Message)
            Try
                ' Close(False) discards the unsaved workbook. The inner Try ignores cleanup
                ' failures, so the cursor reset below is always reached.
                If oBook IsNot Nothing Then oBook.Close(False)
                oBook = Nothing
                If oApp IsNot Nothing Then oApp.Quit()
                oApp = Nothing
            Catch
            End Try
            ' The cursor is restored whether or not cleanup succeeded.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
