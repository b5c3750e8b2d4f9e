' Exports one production schedule to an Excel workbook through COM automation, with one product
' band per schedule row and that row's material needs beside it. The method first loads the
' schedule rows with a stored procedure and stops if there are none. It then starts Excel and
' writes title rows 1 to 3 and a two-row column header in rows 4 and 5. For each schedule row it
' runs three item queries, one per department, and writes the results side by side in column
' blocks 29–34, 36–41 and 43–48, so a product takes as many sheet rows as its longest item list.
' Totals, three per-department summaries, borders and the save follow, and any exception is shown
' to the user and ends the Excel instance. Every query goes through
' RegisterMicrosoftVisualStudio.SqlText, da.SelectCommand and named tables in ds, so each result
' must be written to the sheet before the next query replaces it.
Imports ClassLibraryMicrosoftVisualStudio
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class scm_PlanProductionSchedule
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the workbook for schedule pScheduleNo to FileName, replacing any file already there.
    ''' Nothing is returned: failures are reported in a message box, and an unknown schedule
    ''' produces the "Invalid Schedule." message without touching FileName or starting Excel. The
    ''' method reads and replaces RegisterMicrosoftVisualStudio.SqlText, da.SelectCommand and
    ''' several named tables in ds, and it sets this form's Cursor and NoRecords.
    ''' </summary>
    Public Sub GenerateExcelFile_ScmPlanSchedule(ByVal pScheduleNo As String, ByVal FileName As String)
        ' Declared outside the Try so the Catch block can still reach and quit the Excel instance.
        ' Because it is typed As Object, calls made on it such as WorkBooks, Worksheets and quit
        ' are resolved at run time through late binding rather than through the interop types.
        Dim mExcelApplication As Object = Nothing
        Try
            ' Only @InvoiceNo is bound, through the single ? placeholder; every other argument is
            ' a fixed literal in the text. OLE DB commands match parameters by position, not by
            ' name, so the "?" passed to AddWithValue is only a label.
            RegisterMicrosoftVisualStudio.SqlText = "Exec scm_spReports @ReportName='scmProductionSchedule', @DateFrom='1/1/2000', @DateTo='1/1/2030', @Administrator=1, @EntryBy='', @InvoiceNo=?, @ID='101', @ReceiptNumber='', @ReceiveFromType='IC', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
            ' A new command replaces whatever SelectCommand was left from earlier use; each Fill
            ' in this method runs whichever command is assigned at that moment.
            RegisterMicrosoftVisualStudio.da.SelectCommand = New OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
            ' Concatenating with "" turns a Nothing schedule number into an empty string, so a
            ' value is always supplied for the placeholder.
            RegisterMicrosoftVisualStudio.da.SelectCommand.Parameters.AddWithValue("?", pScheduleNo & "")
            ' Fill adds rows to a table that already exists, so the rows of an earlier export are
            ' cleared first; on the first call the table does not exist yet and Fill creates it.
            If RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanning") IsNot Nothing Then RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanning").Clear()
            RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "ExcelScmPlanning")
            ' Every header value written below (sheet name, buyer, schedule number, shipment date,
            ' currency) is read from Rows(0), so at least one row is required. Returning here
            ' happens before Excel is started and before the cursor changes, so nothing needs
            ' undoing.
            If RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanning").Rows.Count = 0 Then
                MessageBox.Show("Invalid Schedule.", RegisterMicrosoftVisualStudio.belnelor)
                Exit Sub
            End If
            ' Set only after validation; both the normal end of the Try and the Catch block
            ' restore Cursors.Default.
            Cursor = Cursors.WaitCursor
            ' NoRecords is a member of this form; it is cleared once the schedule is known to have
            ' rows.
            NoRecords = False

            ' Removing the old file first means SaveAs at the end writes to a free path. If the
            ' delete fails, for example because the file is open elsewhere, the exception reaches
            ' the Catch block before any Excel instance exists.
            If System.IO.File.Exists(FileName) Then
                System.IO.File.Delete(FileName)
            End If
            ' Starts a separate Excel process through its COM ProgID; it stays alive until quit is
            ' called at the end of the Try or in the Catch block.
            mExcelApplication = CreateObject("Excel.Application")
            Dim mExcelWorkbook As Excel.Workbook
            Dim mExcelSheet As Excel.Worksheet
            Dim mExcelCellRange As Excel.Range
            ' Despite its name, ColumnsTotal serves below as a column cursor: first as the width
            ' of the merged title rows, then as the start column of each department block and
            ' summary.
            Dim ColumnsTotal As Integer = 1


            mExcelWorkbook = mExcelApplication.WorkBooks.Add()
            ' Worksheets on the application refers to the active workbook, which is the one just
            ' added, so mExcelSheet is that new workbook's first sheet.
            mExcelSheet = mExcelApplication.Worksheets(1)
            ' The sheet name is the first space-separated word of BuyerName, an underscore and
            ' FileNo, both from the first row; for example BuyerName "Alpha Beta Gamma" with
            ' FileNo 17 gives "Alpha_17". A name Excel refuses, such as one longer than 31
            ' characters, raises an exception that ends in the Catch block.
            mExcelSheet.Name = RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanning").Rows(0)("BuyerName").Split(" ")(0) & "_" & RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanning").Rows(0)("FileNo")


            ' The product section spans columns 1 to 27, so the two title rows are merged across
            ' exactly that width.
            ColumnsTotal = 27
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(1, 1), mExcelSheet.Cells(1, ColumnsTotal))
            mExcelCellRange.Merge()
            mExcelCellRange.Font.Size = 16
            mExcelCellRange.Font.Bold = True
            mExcelCellRange.HorizontalAlignment = Excel.Constants.xlCenter
            mExcelCellRange.VerticalAlignment = Excel.Constants.xlCenter
            mExcelCellRange.RowHeight = 22
            ' Cells(1, 1) is the top-left cell of the merged range, so this text is shown across
            ' all 27 columns.
            mExcelSheet.Cells(1, 1) = "BUYER-" & RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanning").Rows(0)("BuyerName").ToUpper()

            ' Row 2 repeats the merge-and-center pattern at a smaller font size for the schedule
            ' number.
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(2, 1), mExcelSheet.Cells(2, ColumnsTotal))
            mExcelCellRange.Merge()
            mExcelCellRange.Font.Size = 14
            mExcelCellRange.HorizontalAlignment = Excel.Constants.xlCenter
            mExcelCellRange.VerticalAlignment = Excel.Constants.xlCenter
            mExcelCellRange.RowHeight = 20
            mExcelSheet.Cells(2, 1) = "Schedule No.: " & RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanning").Rows(0)("ScheduleNo")

            ' Row 3 is formatted out to column 48 because it also carries the department captions
            ' written later at columns 29, 36 and 43; only columns 1 to 27 are merged for the
            ' buyer caption.
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(3, 1), mExcelSheet.Cells(3, 48))
            mExcelCellRange.Font.Size = 11
            mExcelCellRange.RowHeight = 20
            mExcelCellRange.HorizontalAlignment = Excel.Constants.xlCenter
            mExcelCellRange.VerticalAlignment = Excel.Constants.xlCenter

            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(3, 1), mExcelSheet.Cells(3, ColumnsTotal))
            mExcelCellRange.Merge()
            ' MonthName with False gives the full month name, so a ShipmentDate in month 3
            ' contributes "March" followed by its year; SchedulePlans is appended as read. All
            ' three values come from the first row.
            mExcelSheet.Cells(3, 1) = "Buyer (" & RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanning").Rows(0)("BuyerName") & ") Proposed Shipment Date: " & MonthName(CDate(RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanning").Rows(0)("ShipmentDate")).Date.Month, False) & " " & Year(RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanning").Rows(0)("ShipmentDate")) & ", Plan No: " & RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanning").Rows(0)("SchedulePlans")
            ' Bolds columns 16 to 48 of row 3, which takes effect on the CUTTING, SEWING and
            ' FINISHING captions written later at columns 29, 36 and 43; the buyer caption's value
            ' sits in column 1 of its merged range, outside this range.
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(3, 16), mExcelSheet.Cells(3, 48))
            mExcelCellRange.Font.Bold = True

            ' Rows 4 and 5 form a two-row header: a column with a single heading has its caption
            ' in row 4 and is merged down over row 5, while a grouped heading is merged across row
            ' 4 with its sub-headings in row 5.
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 1), mExcelSheet.Cells(4, 48))
            mExcelCellRange.RowHeight = 14
            mExcelCellRange.HorizontalAlignment = Excel.Constants.xlCenter
            mExcelCellRange.VerticalAlignment = Excel.Constants.xlCenter
            mExcelCellRange.Font.Bold = True
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(5, 1), mExcelSheet.Cells(5, 48))
            mExcelCellRange.RowHeight = 12
            mExcelCellRange.HorizontalAlignment = Excel.Constants.xlCenter
            mExcelCellRange.VerticalAlignment = Excel.Constants.xlCenter
            mExcelCellRange.Font.Bold = True

            ' Each single heading follows the same three steps: write the caption into row 4, set
            ' the column's width through a one-cell range (ColumnWidth applies to the whole
            ' column), then merge rows 4 and 5 of that column.
            mExcelSheet.Cells(4, 1) = "SL."
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 1), mExcelSheet.Cells(4, 1))
            mExcelCellRange.ColumnWidth = 2
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 1), mExcelSheet.Cells(5, 1))
            mExcelCellRange.Merge()

            mExcelSheet.Cells(4, 2) = "PRODUCT CODE"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 2), mExcelSheet.Cells(4, 2))
            mExcelCellRange.ColumnWidth = 14
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 2), mExcelSheet.Cells(5, 2))
            mExcelCellRange.Merge()

            mExcelSheet.Cells(4, 3) = "STYLE NO"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 3), mExcelSheet.Cells(4, 3))
            mExcelCellRange.ColumnWidth = 18
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 3), mExcelSheet.Cells(5, 3))
            mExcelCellRange.Merge()

            mExcelSheet.Cells(4, 4) = "SIZE"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 4), mExcelSheet.Cells(4, 4))
            mExcelCellRange.ColumnWidth = 6
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 4), mExcelSheet.Cells(5, 4))
            mExcelCellRange.Merge()

            mExcelSheet.Cells(4, 5) = "ORDER QTY"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 5), mExcelSheet.Cells(4, 5))
            mExcelCellRange.ColumnWidth = 12
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 5), mExcelSheet.Cells(5, 5))
            mExcelCellRange.Merge()

            mExcelSheet.Cells(4, 6) = "STOCK (FG)"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 6), mExcelSheet.Cells(4, 6))
            mExcelCellRange.ColumnWidth = 12
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 6), mExcelSheet.Cells(5, 6))
            mExcelCellRange.Merge()

            mExcelSheet.Cells(4, 7) = "PROD QTY"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 7), mExcelSheet.Cells(4, 7))
            mExcelCellRange.ColumnWidth = 12
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 7), mExcelSheet.Cells(5, 7))
            mExcelCellRange.Merge()

            mExcelSheet.Cells(4, 8) = "PO No"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 8), mExcelSheet.Cells(4, 8))
            mExcelCellRange.ColumnWidth = 12
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 8), mExcelSheet.Cells(5, 8))
            mExcelCellRange.Merge()

            mExcelSheet.Cells(4, 9) = "BUYER DATE"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 9), mExcelSheet.Cells(4, 9))
            mExcelCellRange.ColumnWidth = 12
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 9), mExcelSheet.Cells(5, 9))
            mExcelCellRange.Merge()

            mExcelSheet.Cells(4, 10) = "FACTORY DATE"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 10), mExcelSheet.Cells(4, 10))
            mExcelCellRange.ColumnWidth = 14
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 10), mExcelSheet.Cells(5, 10))
            mExcelCellRange.Merge()

            mExcelSheet.Cells(4, 11) = "SALES ORDER"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 11), mExcelSheet.Cells(4, 11))
            mExcelCellRange.ColumnWidth = 12
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 11), mExcelSheet.Cells(5, 11))
            mExcelCellRange.Merge()

            mExcelSheet.Cells(4, 12) = "SCHEDULE QTY"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 12), mExcelSheet.Cells(4, 12))
            mExcelCellRange.ColumnWidth = 12
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 12), mExcelSheet.Cells(5, 12))
            mExcelCellRange.Merge()

            mExcelSheet.Cells(4, 13) = "PRODUCTION START"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 13), mExcelSheet.Cells(4, 13))
            mExcelCellRange.ColumnWidth = 14
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 13), mExcelSheet.Cells(5, 13))
            mExcelCellRange.Merge()

            mExcelSheet.Cells(4, 14) = "PRODUCTION END"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 14), mExcelSheet.Cells(4, 14))
            mExcelCellRange.ColumnWidth = 14
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 14), mExcelSheet.Cells(5, 14))
            mExcelCellRange.Merge()

            mExcelSheet.Cells(4, 15) = "SHIPMENT QTY"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 15), mExcelSheet.Cells(4, 15))
            mExcelCellRange.ColumnWidth = 12
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 15), mExcelSheet.Cells(5, 15))
            mExcelCellRange.Merge()

            mExcelSheet.Cells(4, 16) = "SHIPMENT DATE"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 16), mExcelSheet.Cells(4, 16))
            mExcelCellRange.ColumnWidth = 12
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 16), mExcelSheet.Cells(5, 16))
            mExcelCellRange.Merge()

            mExcelSheet.Cells(4, 17) = "CTN NO"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 17), mExcelSheet.Cells(4, 17))
            mExcelCellRange.ColumnWidth = 8
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 17), mExcelSheet.Cells(5, 17))
            mExcelCellRange.Merge()

            mExcelSheet.Cells(4, 18) = "CTN/DZN"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 18), mExcelSheet.Cells(4, 18))
            mExcelCellRange.ColumnWidth = 9
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 18), mExcelSheet.Cells(5, 18))
            mExcelCellRange.Merge()

            mExcelSheet.Cells(4, 19) = "CBM"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 19), mExcelSheet.Cells(4, 19))
            mExcelCellRange.ColumnWidth = 8
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 19), mExcelSheet.Cells(5, 19))
            mExcelCellRange.Merge()

            ' PACKING DETAILS covers columns 20 to 22 in row 4, with LENGTH, HIGH and Width under
            ' it in row 5. The widths of columns 21 and 22 are set through their row-4 cells,
            ' which has the same effect because width belongs to the column.
            mExcelSheet.Cells(4, 20) = "PACKING DETAILS"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 20), mExcelSheet.Cells(4, 22))
            mExcelCellRange.Merge()
            mExcelSheet.Cells(5, 20) = "LENGTH"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(5, 20), mExcelSheet.Cells(5, 20))
            mExcelCellRange.ColumnWidth = 8
            mExcelSheet.Cells(5, 21) = "HIGH"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 21), mExcelSheet.Cells(4, 21))
            mExcelCellRange.ColumnWidth = 8
            mExcelSheet.Cells(5, 22) = "Width"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 22), mExcelSheet.Cells(4, 22))
            mExcelCellRange.ColumnWidth = 8

            ' WEIGHT spans columns 23 and 24, over the gross and net weight sub-headings in row 5.
            mExcelSheet.Cells(4, 23) = "WEIGHT"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 23), mExcelSheet.Cells(4, 24))
            mExcelCellRange.Merge()
            mExcelSheet.Cells(5, 23) = "G.W.KGS"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(5, 23), mExcelSheet.Cells(5, 23))
            mExcelCellRange.ColumnWidth = 10
            mExcelSheet.Cells(5, 24) = "N.W.KGS"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(5, 24), mExcelSheet.Cells(5, 24))
            mExcelCellRange.ColumnWidth = 10

            mExcelSheet.Cells(4, 25) = "REF"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 25), mExcelSheet.Cells(4, 25))
            mExcelCellRange.ColumnWidth = 12
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 25), mExcelSheet.Cells(5, 25))
            mExcelCellRange.Merge()

            ' The currency label is taken from the first row and covers the unit-price and total
            ' pair in columns 26 and 27.
            mExcelSheet.Cells(4, 26) = "VALUE " & RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanning").Rows(0)("Currency")
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, 26), mExcelSheet.Cells(4, 27))
            mExcelCellRange.Merge()
            mExcelSheet.Cells(5, 26) = "UNIT PRICE"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(5, 26), mExcelSheet.Cells(5, 26))
            mExcelCellRange.ColumnWidth = 10
            mExcelSheet.Cells(5, 27) = "TOTAL"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(5, 27), mExcelSheet.Cells(5, 27))
            mExcelCellRange.ColumnWidth = 10

            ' Column 28 is left empty as a gap between the product section and the department
            ' blocks; columns 35 and 42 are left empty the same way further on.
            ColumnsTotal = 29

            ' These captions in columns 29 to 34 are written again by the cutting block that
            ' starts with ColumnsTotal reset to 29 below, so the headings that remain in columns
            ' 30 and 31 are ORDER QTY and PROD QTY from that block.
            mExcelSheet.Cells(4, ColumnsTotal) = "Materials Name"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(4, ColumnsTotal))
            mExcelCellRange.ColumnWidth = 30
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(5, ColumnsTotal))
            mExcelCellRange.Merge()

            ColumnsTotal = ColumnsTotal + 1
            mExcelSheet.Cells(4, ColumnsTotal) = "SCHEDULE QTY"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(4, ColumnsTotal))
            mExcelCellRange.ColumnWidth = 12
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(5, ColumnsTotal))
            mExcelCellRange.Merge()

            ColumnsTotal = ColumnsTotal + 1
            mExcelSheet.Cells(4, ColumnsTotal) = "REQ. ITEM QTY"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(4, ColumnsTotal))
            mExcelCellRange.ColumnWidth = 12
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(5, ColumnsTotal))
            mExcelCellRange.Merge()

            ColumnsTotal = ColumnsTotal + 1
            mExcelSheet.Cells(4, ColumnsTotal) = "STOCK QTY"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(4, ColumnsTotal))
            mExcelCellRange.ColumnWidth = 10
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(5, ColumnsTotal))
            mExcelCellRange.Merge()

            ColumnsTotal = ColumnsTotal + 1
            mExcelSheet.Cells(4, ColumnsTotal) = "NEED"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(4, ColumnsTotal))
            mExcelCellRange.ColumnWidth = 10
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(5, ColumnsTotal))
            mExcelCellRange.Merge()

            ColumnsTotal = ColumnsTotal + 1
            mExcelSheet.Cells(4, ColumnsTotal) = "UNIT"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(4, ColumnsTotal))
            mExcelCellRange.ColumnWidth = 10
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(5, ColumnsTotal))
            mExcelCellRange.Merge()


            ' Each department block is six columns wide: its caption is merged across row 3 from
            ' the block's first column to five columns on and filled with the block's color. The
            ' same column positions (29–34, 36–41, 43–48) are written as literals in the data
            ' loop, the color bands and the summaries, so moving a block means changing all of
            ' them together.
            ColumnsTotal = 29
            mExcelSheet.Cells(3, ColumnsTotal) = "CUTTING ITEMS"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(3, ColumnsTotal), mExcelSheet.Cells(3, ColumnsTotal + 5))
            mExcelCellRange.Merge()
            mExcelCellRange.Interior.Color = Color.SkyBlue
            mExcelSheet.Cells(4, ColumnsTotal) = "Materials Name"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(4, ColumnsTotal))
            mExcelCellRange.ColumnWidth = 30
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(5, ColumnsTotal))
            mExcelCellRange.Merge()

            ColumnsTotal = ColumnsTotal + 1
            mExcelSheet.Cells(4, ColumnsTotal) = "ORDER QTY"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(4, ColumnsTotal))
            mExcelCellRange.ColumnWidth = 10
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(5, ColumnsTotal))
            mExcelCellRange.Merge()

            ColumnsTotal = ColumnsTotal + 1
            mExcelSheet.Cells(4, ColumnsTotal) = "PROD QTY"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(4, ColumnsTotal))
            mExcelCellRange.ColumnWidth = 10
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(5, ColumnsTotal))
            mExcelCellRange.Merge()

            ColumnsTotal = ColumnsTotal + 1
            mExcelSheet.Cells(4, ColumnsTotal) = "STOCK QTY"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(4, ColumnsTotal))
            mExcelCellRange.ColumnWidth = 10
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(5, ColumnsTotal))
            mExcelCellRange.Merge()

            ColumnsTotal = ColumnsTotal + 1
            mExcelSheet.Cells(4, ColumnsTotal) = "NEED"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(4, ColumnsTotal))
            mExcelCellRange.ColumnWidth = 10
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(5, ColumnsTotal))
            mExcelCellRange.Merge()

            ColumnsTotal = ColumnsTotal + 1
            mExcelSheet.Cells(4, ColumnsTotal) = "UNIT"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(4, ColumnsTotal))
            mExcelCellRange.ColumnWidth = 10
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(5, ColumnsTotal))
            mExcelCellRange.Merge()


            ' Adding 2 steps from the last cutting column, 34, over gap column 35 to 36, where the
            ' sewing block begins.
            ColumnsTotal = ColumnsTotal + 2
            mExcelSheet.Cells(3, ColumnsTotal) = "SEWING ITEMS"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(3, ColumnsTotal), mExcelSheet.Cells(3, ColumnsTotal + 5))
            mExcelCellRange.Merge()
            mExcelCellRange.Interior.Color = Color.MistyRose
            mExcelSheet.Cells(4, ColumnsTotal) = "Materials Name"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(4, ColumnsTotal))
            mExcelCellRange.ColumnWidth = 30
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(5, ColumnsTotal))
            mExcelCellRange.Merge()

            ColumnsTotal = ColumnsTotal + 1
            mExcelSheet.Cells(4, ColumnsTotal) = "SCHEDULE QTY"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(4, ColumnsTotal))
            mExcelCellRange.ColumnWidth = 10
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(5, ColumnsTotal))
            mExcelCellRange.Merge()

            ColumnsTotal = ColumnsTotal + 1
            mExcelSheet.Cells(4, ColumnsTotal) = "REQ. ITEM QTY"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(4, ColumnsTotal))
            mExcelCellRange.ColumnWidth = 10
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(5, ColumnsTotal))
            mExcelCellRange.Merge()

            ColumnsTotal = ColumnsTotal + 1
            mExcelSheet.Cells(4, ColumnsTotal) = "STOCK QTY"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(4, ColumnsTotal))
            mExcelCellRange.ColumnWidth = 10
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(5, ColumnsTotal))
            mExcelCellRange.Merge()

            ColumnsTotal = ColumnsTotal + 1
            mExcelSheet.Cells(4, ColumnsTotal) = "NEED"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(4, ColumnsTotal))
            mExcelCellRange.ColumnWidth = 10
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(5, ColumnsTotal))
            mExcelCellRange.Merge()

            ColumnsTotal = ColumnsTotal + 1
            mExcelSheet.Cells(4, ColumnsTotal) = "UNIT"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(4, ColumnsTotal))
            mExcelCellRange.ColumnWidth = 10
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(5, ColumnsTotal))
            mExcelCellRange.Merge()


            ' Same step for the finishing block: from column 41 over gap 42 to 43, so it ends at
            ' column 48, the last column used on the sheet.
            ColumnsTotal = ColumnsTotal + 2
            mExcelSheet.Cells(3, ColumnsTotal) = "FINISHING ITEMS"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(3, ColumnsTotal), mExcelSheet.Cells(3, ColumnsTotal + 5))
            mExcelCellRange.Merge()
            mExcelCellRange.Interior.Color = Color.Honeydew
            mExcelSheet.Cells(4, ColumnsTotal) = "Materials Name"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(4, ColumnsTotal))
            mExcelCellRange.ColumnWidth = 30
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(5, ColumnsTotal))
            mExcelCellRange.Merge()

            ColumnsTotal = ColumnsTotal + 1
            mExcelSheet.Cells(4, ColumnsTotal) = "SCHEDULE QTY"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(4, ColumnsTotal))
            mExcelCellRange.ColumnWidth = 10
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(5, ColumnsTotal))
            mExcelCellRange.Merge()

            ColumnsTotal = ColumnsTotal + 1
            mExcelSheet.Cells(4, ColumnsTotal) = "REQ. ITEM QTY"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(4, ColumnsTotal))
            mExcelCellRange.ColumnWidth = 10
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(5, ColumnsTotal))
            mExcelCellRange.Merge()

            ColumnsTotal = ColumnsTotal + 1
            mExcelSheet.Cells(4, ColumnsTotal) = "STOCK QTY"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(4, ColumnsTotal))
            mExcelCellRange.ColumnWidth = 10
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(5, ColumnsTotal))
            mExcelCellRange.Merge()

            ColumnsTotal = ColumnsTotal + 1
            mExcelSheet.Cells(4, ColumnsTotal) = "NEED"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(4, ColumnsTotal))
            mExcelCellRange.ColumnWidth = 10
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(5, ColumnsTotal))
            mExcelCellRange.Merge()

            ColumnsTotal = ColumnsTotal + 1
            mExcelSheet.Cells(4, ColumnsTotal) = "UNIT"
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(4, ColumnsTotal))
            mExcelCellRange.ColumnWidth = 10
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(4, ColumnsTotal), mExcelSheet.Cells(5, ColumnsTotal))
            mExcelCellRange.Merge()


            ' Running sums for the totals row written after the loop; each grows once per schedule
            ' row, not once per item row.
            Dim myTotalScheduleQty As Double = 0
            Dim myTotalCTN As Double = 0
            Dim myTotalCBM As Double = 0
            Dim myTotalPackingLength As Double = 0
            Dim myTotalPackingHeight As Double = 0
            Dim myTotalPackingWidth As Double = 0
            Dim myTotalGrossWeight As Double = 0
            Dim myTotalNetWeight As Double = 0

            Dim myRowsCount As Integer = RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanning").Rows.Count
            Dim mySuperRowsCount As Integer = 0
            ' mySuperRowIndex counts the sheet rows already used by earlier schedule rows, so a
            ' schedule row starts on sheet row mySuperRowIndex + 6, the first row after the five
            ' header rows.
            Dim mySuperRowCuttingCount As Integer = 0, mySuperRowSewingCount As Integer = 0, mySuperRowFinishingCount As Integer = 0, myMaxRow As Integer = 0, mySuperRowIndex As Integer = 0

            With RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanning")
                ' One pass per schedule row. Product columns 1 to 25 are written only on the first
                ' sheet row of its band; the further rows of the band hold item lines only.
                For i As Integer = 0 To .Rows.Count - 1
                    ' The serial number counts schedule rows from 1, whatever number of sheet rows
                    ' each one takes.
                    mExcelSheet.Cells(mySuperRowIndex + 6, 1) = i + 1
                    mExcelSheet.Cells(mySuperRowIndex + 6, 2) = .Rows(i)("ProductCode")
                    mExcelSheet.Cells(mySuperRowIndex + 6, 3) = .Rows(i)("StyleNo")
                    mExcelSheet.Cells(mySuperRowIndex + 6, 4) = .Rows(i)("StyleSize")
                    mExcelSheet.Cells(mySuperRowIndex + 6, 5) = .Rows(i)("QTY")
                    mExcelSheet.Cells(mySuperRowIndex + 6, 6) = .Rows(i)("FinishedGoodStock")
                    mExcelSheet.Cells(mySuperRowIndex + 6, 7) = .Rows(i)("ProductionQuantity")
                    mExcelSheet.Cells(mySuperRowIndex + 6, 8) = .Rows(i)("PONo")
                    mExcelSheet.Cells(mySuperRowIndex + 6, 9) = .Rows(i)("BuyerProposedDeliveryDate")
                    mExcelSheet.Cells(mySuperRowIndex + 6, 10) = .Rows(i)("FactoryProposedDeliveryDate")
                    mExcelSheet.Cells(mySuperRowIndex + 6, 11) = .Rows(i)("OrderNumber")
                    mExcelSheet.Cells(mySuperRowIndex + 6, 12) = .Rows(i)("ScheduleQty")
                    mExcelSheet.Cells(mySuperRowIndex + 6, 13) = .Rows(i)("ProductionStartDate")
                    mExcelSheet.Cells(mySuperRowIndex + 6, 14) = .Rows(i)("ProductionEndDate")
                    mExcelSheet.Cells(mySuperRowIndex + 6, 15) = .Rows(i)("ShipmentQty")
                    mExcelSheet.Cells(mySuperRowIndex + 6, 16) = .Rows(i)("ShipmentDate")
                    mExcelSheet.Cells(mySuperRowIndex + 6, 17) = .Rows(i)("CTN")
                    mExcelSheet.Cells(mySuperRowIndex + 6, 18) = .Rows(i)("CTN_DOZ")
                    mExcelSheet.Cells(mySuperRowIndex + 6, 19) = .Rows(i)("CBM")
                    mExcelSheet.Cells(mySuperRowIndex + 6, 20) = .Rows(i)("PackingLength")
                    mExcelSheet.Cells(mySuperRowIndex + 6, 21) = .Rows(i)("PackingHeight")
                    mExcelSheet.Cells(mySuperRowIndex + 6, 22) = .Rows(i)("PackingWidth")
                    mExcelSheet.Cells(mySuperRowIndex + 6, 23) = .Rows(i)("GrossWeight")
                    mExcelSheet.Cells(mySuperRowIndex + 6, 24) = .Rows(i)("NetWeight")
                    mExcelSheet.Cells(mySuperRowIndex + 6, 25) = .Rows(i)("RefNo")


                    'Cutting Dept
                    RegisterMicrosoftVisualStudio.SqlText = "select *,(select top 1 ItemUnit from scm_items Where ItemName=si.ItemName) as Unit From scm_PlanningScheduleItems si Where ScheduleNo=? and DepartmentName='Department 1' and StyleNo=? and BuyerProposedDeliveryDate=?"
                    ' Lists this schedule row's Department 1 items, matched on schedule number,
                    ' style and buyer delivery date; Unit is the ItemUnit of one scm_items row
                    ' with the same ItemName. The three parameters are positional, so they must be
                    ' added in the order ScheduleNo, StyleNo, BuyerProposedDeliveryDate to match
                    ' the ? marks.
                    RegisterMicrosoftVisualStudio.da.SelectCommand = New OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
                    RegisterMicrosoftVisualStudio.da.SelectCommand.Parameters.AddWithValue("?", pScheduleNo & "")
                    ' The outer With still refers to the schedule table here, so .Rows(i) reads
                    ' the current schedule row. Appending "" turns a database null into an empty
                    ' string before CStr.
                    RegisterMicrosoftVisualStudio.da.SelectCommand.Parameters.AddWithValue("?", CStr(.Rows(i)("StyleNo") & ""))
                    RegisterMicrosoftVisualStudio.da.SelectCommand.Parameters.AddWithValue("?", CStr(.Rows(i)("BuyerProposedDeliveryDate") & ""))
                    ' Clearing before each Fill keeps one schedule row's items from being appended
                    ' to the previous row's list.
                    If RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanningItemsCutting") IsNot Nothing Then RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanningItemsCutting").Clear()
                    RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "ExcelScmPlanningItemsCutting")
                    ' Kept for the band height worked out after all three departments are read.
                    mySuperRowCuttingCount = RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanningItemsCutting").Rows.Count

                    ' Inside this nested With, .Rows refers to the item table, not the schedule
                    ' table; the schedule row's fields needed for the query were read before it
                    ' began.
                    With RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanningItemsCutting")
                        For k As Integer = 0 To .Rows.Count - 1
                            ' Item k goes k rows below the schedule row's first sheet row, in
                            ' columns 29 to 34; with zero items nothing is written and the band
                            ' still takes one row.
                            mExcelSheet.Cells(mySuperRowIndex + 6 + k, 29) = .Rows(k)("ItemName")
                            mExcelSheet.Cells(mySuperRowIndex + 6 + k, 30) = .Rows(k)("ScheduleQty")
                            mExcelSheet.Cells(mySuperRowIndex + 6 + k, 31) = .Rows(k)("ScheduleRequiredQty")
                            mExcelSheet.Cells(mySuperRowIndex + 6 + k, 32) = .Rows(k)("StockQty")
                            mExcelSheet.Cells(mySuperRowIndex + 6 + k, 33) = .Rows(k)("NeedQty")
                            mExcelSheet.Cells(mySuperRowIndex + 6 + k, 34) = .Rows(k)("Unit")
                        Next
                    End With
                    'End Cutting Dept

                    'Sewing Dept
                    RegisterMicrosoftVisualStudio.SqlText = "select *,(select top 1 ItemUnit from scm_items Where ItemName=si.ItemName) as Unit From scm_PlanningScheduleItems si Where ScheduleNo=? and DepartmentName='Department 2' and StyleNo=? and BuyerProposedDeliveryDate=?"
                    ' Same query for Department 2, with results in columns 36 to 41. A fresh
                    ' command and fresh parameters are built because the Fill below runs whatever
                    ' command is assigned to SelectCommand at that moment.
                    RegisterMicrosoftVisualStudio.da.SelectCommand = New OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
                    RegisterMicrosoftVisualStudio.da.SelectCommand.Parameters.AddWithValue("?", pScheduleNo & "")
                    RegisterMicrosoftVisualStudio.da.SelectCommand.Parameters.AddWithValue("?", CStr(.Rows(i)("StyleNo") & ""))
                    RegisterMicrosoftVisualStudio.da.SelectCommand.Parameters.AddWithValue("?", CStr(.Rows(i)("BuyerProposedDeliveryDate") & ""))
                    ' A separate table name per department keeps the cutting counts already read
                    ' intact while the sewing rows are loaded.
                    If RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanningItemsSwing") IsNot Nothing Then RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanningItemsSwing").Clear()
                    RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "ExcelScmPlanningItemsSwing")
                    mySuperRowSewingCount = RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanningItemsSwing").Rows.Count

                    With RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanningItemsSwing")
                        For k As Integer = 0 To .Rows.Count - 1
                            mExcelSheet.Cells(mySuperRowIndex + 6 + k, 36) = .Rows(k)("ItemName")
                            mExcelSheet.Cells(mySuperRowIndex + 6 + k, 37) = .Rows(k)("ScheduleQty")
                            mExcelSheet.Cells(mySuperRowIndex + 6 + k, 38) = .Rows(k)("ScheduleRequiredQty")
                            mExcelSheet.Cells(mySuperRowIndex + 6 + k, 39) = .Rows(k)("StockQty")
                            mExcelSheet.Cells(mySuperRowIndex + 6 + k, 40) = .Rows(k)("NeedQty")
                            ' The query names this column Unit; a DataTable lookup by column name
                            ' falls back to a case-insensitive match, so "UNIT" reaches the same
                            ' column.
                            mExcelSheet.Cells(mySuperRowIndex + 6 + k, 41) = .Rows(k)("UNIT")
                        Next
                    End With
                    'End Sewing Dept


                    'Finishing Dept
                    RegisterMicrosoftVisualStudio.SqlText = "select *,(select top 1 ItemUnit from scm_items Where ItemName=si.ItemName) as Unit From scm_PlanningScheduleItems si Where ScheduleNo=? and DepartmentName='Department 3' and StyleNo=? and BuyerProposedDeliveryDate=?"
                    ' Department 3, written to columns 43 to 48; its table is cleared too so only
                    ' this schedule row's items remain.
                    RegisterMicrosoftVisualStudio.da.SelectCommand = New OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
                    RegisterMicrosoftVisualStudio.da.SelectCommand.Parameters.AddWithValue("?", pScheduleNo & "")
                    RegisterMicrosoftVisualStudio.da.SelectCommand.Parameters.AddWithValue("?", CStr(.Rows(i)("StyleNo") & ""))
                    RegisterMicrosoftVisualStudio.da.SelectCommand.Parameters.AddWithValue("?", CStr(.Rows(i)("BuyerProposedDeliveryDate") & ""))
                    If RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanningItemsFinishing") IsNot Nothing Then RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanningItemsFinishing").Clear()
                    RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "ExcelScmPlanningItemsFinishing")
                    mySuperRowFinishingCount = RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanningItemsFinishing").Rows.Count

                    With RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanningItemsFinishing")
                        For k As Integer = 0 To .Rows.Count - 1
                            mExcelSheet.Cells(mySuperRowIndex + 6 + k, 43) = .Rows(k)("ItemName")
                            mExcelSheet.Cells(mySuperRowIndex + 6 + k, 44) = .Rows(k)("ScheduleQty")
                            mExcelSheet.Cells(mySuperRowIndex + 6 + k, 45) = .Rows(k)("ScheduleRequiredQty")
                            mExcelSheet.Cells(mySuperRowIndex + 6 + k, 46) = .Rows(k)("StockQty")
                            mExcelSheet.Cells(mySuperRowIndex + 6 + k, 47) = .Rows(k)("NeedQty")
                            mExcelSheet.Cells(mySuperRowIndex + 6 + k, 48) = .Rows(k)("UNIT")
                        Next
                    End With
                    'End Finishing Dept

                    myTotalScheduleQty += Val(.Rows(i)("QTY"))
                    ' Like the QTY sum just above, each sum uses Val, which reads the leading
                    ' number in the value's text and ignores the rest, so "12.5 kg" adds 12.5 and
                    ' text with no leading number adds 0. The QTY sum is written under the ORDER
                    ' QTY heading in the totals row.
                    myTotalCTN += Val(.Rows(i)("CTN"))
                    myTotalCBM += Val(.Rows(i)("CBM"))
                    myTotalPackingLength += Val(.Rows(i)("PackingLength"))
                    myTotalPackingHeight += Val(.Rows(i)("PackingHeight"))
                    myTotalPackingWidth += Val(.Rows(i)("PackingWidth"))
                    myTotalGrossWeight += Val(.Rows(i)("GrossWeight"))
                    myTotalNetWeight += Val(.Rows(i)("NetWeight"))

                    ' A band is as tall as its longest department list and at least one row:
                    ' cutting 3, sewing 5 and finishing 0 items give 5 rows, and three empty lists
                    ' give 1 so the product line still has a row. IIf evaluates both branches and
                    ' returns Object, converted back to Integer on assignment.
                    myMaxRow = 0
                    myMaxRow = IIf(mySuperRowCuttingCount > mySuperRowSewingCount, mySuperRowCuttingCount, mySuperRowSewingCount)
                    myMaxRow = IIf(myMaxRow > mySuperRowFinishingCount, myMaxRow, mySuperRowFinishingCount)
                    If myMaxRow = 0 Then myMaxRow = 1

                    ' The last digit of the row index picks the band color, so colors repeat every
                    ' ten schedule rows: indexes 0, 10 and 20 all give "0", and 13 gives "3".
                    ' Digits 3 and 6 use the same color, and digit 9 reaches the Else branch.
                    Dim mySubStr As String = i.ToString().Substring(i.ToString().Length - 1, 1)

                    If (mySubStr = "0") Then
                        ' Each band covers myMaxRow sheet rows, from mySuperRowIndex + 6 to
                        ' mySuperRowIndex + myMaxRow + 5, in the four column ranges 1–27, 29–34,
                        ' 36–41 and 43–48, leaving the gap columns unfilled. For example,
                        ' mySuperRowIndex 4 and myMaxRow 3 color rows 10 to 12. RGB packs the
                        ' three components in the order Interior.Color expects.
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 1), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 27)).Interior.Color = RGB(242, 242, 242)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 29), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 34)).Interior.Color = RGB(242, 242, 242)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 36), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 41)).Interior.Color = RGB(242, 242, 242)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 43), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 48)).Interior.Color = RGB(242, 242, 242)
                    ElseIf (mySubStr = "1") Then
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 1), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 27)).Interior.Color = RGB(255, 230, 153)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 29), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 34)).Interior.Color = RGB(255, 230, 153)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 36), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 41)).Interior.Color = RGB(255, 230, 153)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 43), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 48)).Interior.Color = RGB(255, 230, 153)
                    ElseIf (mySubStr = "2") Then
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 1), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 27)).Interior.Color = RGB(252, 228, 214)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 29), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 34)).Interior.Color = RGB(252, 228, 214)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 36), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 41)).Interior.Color = RGB(252, 228, 214)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 43), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 48)).Interior.Color = RGB(252, 228, 214)
                    ElseIf (mySubStr = "3") Then
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 1), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 27)).Interior.Color = RGB(221, 235, 247)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 29), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 34)).Interior.Color = RGB(221, 235, 247)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 36), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 41)).Interior.Color = RGB(221, 235, 247)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 43), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 48)).Interior.Color = RGB(221, 235, 247)
                    ElseIf (mySubStr = "4") Then
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 1), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 27)).Interior.Color = RGB(255, 242, 204)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 29), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 34)).Interior.Color = RGB(255, 242, 204)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 36), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 41)).Interior.Color = RGB(255, 242, 204)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 43), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 48)).Interior.Color = RGB(255, 242, 204)
                    ElseIf (mySubStr = "5") Then
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 1), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 27)).Interior.Color = RGB(226, 239, 218)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 29), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 34)).Interior.Color = RGB(226, 239, 218)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 36), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 41)).Interior.Color = RGB(226, 239, 218)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 43), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 48)).Interior.Color = RGB(226, 239, 218)
                    ElseIf (mySubStr = "6") Then
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 1), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 27)).Interior.Color = RGB(221, 235, 247)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 29), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 34)).Interior.Color = RGB(221, 235, 247)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 36), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 41)).Interior.Color = RGB(221, 235, 247)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 43), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 48)).Interior.Color = RGB(221, 235, 247)
                    ElseIf (mySubStr = "7") Then
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 1), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 27)).Interior.Color = RGB(218, 244, 254)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 29), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 34)).Interior.Color = RGB(218, 244, 254)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 36), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 41)).Interior.Color = RGB(218, 244, 254)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 43), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 48)).Interior.Color = RGB(218, 244, 254)
                    ElseIf (mySubStr = "8") Then
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 1), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 27)).Interior.Color = RGB(245, 227, 234)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 29), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 34)).Interior.Color = RGB(245, 227, 234)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 36), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 41)).Interior.Color = RGB(245, 227, 234)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 43), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 48)).Interior.Color = RGB(245, 227, 234)
                    Else
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 1), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 27)).Interior.Color = RGB(220, 252, 234)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 29), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 34)).Interior.Color = RGB(220, 252, 234)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 36), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 41)).Interior.Color = RGB(220, 252, 234)
                        mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 43), mExcelSheet.Cells(mySuperRowIndex + myMaxRow + 5, 48)).Interior.Color = RGB(220, 252, 234)
                    End If

                    ' Moves the next schedule row below this one's band; after the last pass,
                    ' mySuperRowIndex + 6 is the first free row, and the totals and summaries are
                    ' placed relative to it.
                    mySuperRowIndex = mySuperRowIndex + myMaxRow
                Next
            End With

            ' The totals go on the first row after the last band; bold is set on that row and the
            ' two below it, across columns 2 to 27.
            mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 6, 2), mExcelSheet.Cells(mySuperRowIndex + 8, 27)).Font.Bold = True
            mExcelSheet.Cells(mySuperRowIndex + 6, 3) = "Total"
            ' Only columns 5, 17 and 19 to 24 receive totals; the other product columns stay blank
            ' on this row.
            mExcelSheet.Cells(mySuperRowIndex + 6, 5) = myTotalScheduleQty
            mExcelSheet.Cells(mySuperRowIndex + 6, 17) = myTotalCTN
            mExcelSheet.Cells(mySuperRowIndex + 6, 19) = myTotalCBM
            mExcelSheet.Cells(mySuperRowIndex + 6, 20) = myTotalPackingLength
            mExcelSheet.Cells(mySuperRowIndex + 6, 21) = myTotalPackingHeight
            mExcelSheet.Cells(mySuperRowIndex + 6, 22) = myTotalPackingWidth
            mExcelSheet.Cells(mySuperRowIndex + 6, 23) = myTotalGrossWeight
            mExcelSheet.Cells(mySuperRowIndex + 6, 24) = myTotalNetWeight

            ' Rows mySuperRowIndex + 8 and + 9 hold the summary captions and headings in columns
            ' 29 to 48; row + 7 stays as a blank divider and is merged near the end.
            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 8, 29), mExcelSheet.Cells(mySuperRowIndex + 8, 48))
            mExcelCellRange.RowHeight = 12
            mExcelCellRange.HorizontalAlignment = Excel.Constants.xlCenter
            mExcelCellRange.VerticalAlignment = Excel.Constants.xlCenter
            mExcelCellRange.Font.Bold = True

            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 9, 29), mExcelSheet.Cells(mySuperRowIndex + 9, 48))
            mExcelCellRange.RowHeight = 12
            mExcelCellRange.HorizontalAlignment = Excel.Constants.xlCenter
            mExcelCellRange.VerticalAlignment = Excel.Constants.xlCenter
            mExcelCellRange.Font.Bold = True

            ' Department 1 summary over the whole schedule: one row per ItemName, with NeedQty as
            ' the sum of ScheduleRequiredQty. StockQty and RequiredProd come back as empty
            ' strings, so the STOCK QTY column of the summary is written blank and RequiredProd is
            ' never written.
            RegisterMicrosoftVisualStudio.SqlText = "select ItemName, '' as StockQty, sum(ScheduleRequiredQty) as NeedQty, '' as RequiredProd, (Select top 1 ItemUnit from scm_Items where scm_Items.ItemName=scm_PlanningScheduleItems.ItemName) as Unit from scm_PlanningScheduleItems where ScheduleNo =? and DepartmentName='Department 1' group by ItemName"
            RegisterMicrosoftVisualStudio.da.SelectCommand = New OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
            RegisterMicrosoftVisualStudio.da.SelectCommand.Parameters.AddWithValue("?", pScheduleNo & "")
            ' All three summaries reuse this table name. Each Fill is preceded by a Clear, so each
            ' department's rows must be written to the sheet before the next department's query
            ' runs.
            ' The plan's workbook leaves a table of this name whose StockQty is a number, so it is
            ' dropped here rather than cleared.
            If RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanningItemsSummary") IsNot Nothing Then RegisterMicrosoftVisualStudio.ds.Tables.Remove("ExcelScmPlanningItemsSummary")
            RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "ExcelScmPlanningItemsSummary")
            ' Starts the running maximum of the three summaries' row counts, which sets how far
            ' down the left-hand merge at the end reaches.
            Dim mySuperSummaryRowsCount As Integer = RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanningItemsSummary").Rows.Count
            ' Reset to 29 so each summary sits under its department block: 29, then 36, then 43.
            ColumnsTotal = 29

            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 8, ColumnsTotal), mExcelSheet.Cells(mySuperRowIndex + 8, ColumnsTotal + 5))
            mExcelCellRange.Merge()
            mExcelSheet.Cells(mySuperRowIndex + 8, ColumnsTotal) = "CUTTING ITEMS SUMMARY"
            mExcelCellRange.Interior.Color = Color.SkyBlue

            ' Summary headings use offsets 0, 3, 4 and 5 of the block, so offsets 1 and 2 stay
            ' empty; data rows start at mySuperRowIndex + 10, directly under these headings.
            mExcelSheet.Cells(mySuperRowIndex + 9, ColumnsTotal) = "ITEM"
            mExcelSheet.Cells(mySuperRowIndex + 9, ColumnsTotal + 3) = "STOCK QTY"
            mExcelSheet.Cells(mySuperRowIndex + 9, ColumnsTotal + 4) = "NEED"
            mExcelSheet.Cells(mySuperRowIndex + 9, ColumnsTotal + 5) = "UNIT"

            With RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanningItemsSummary")
                For j As Integer = 0 To .Rows.Count - 1
                    mExcelSheet.Cells(mySuperRowIndex + 10 + j, ColumnsTotal) = .Rows(j)("ItemName")
                    mExcelSheet.Cells(mySuperRowIndex + 10 + j, ColumnsTotal + 3) = .Rows(j)("StockQty")
                    mExcelSheet.Cells(mySuperRowIndex + 10 + j, ColumnsTotal + 4) = .Rows(j)("NeedQty")
                    mExcelSheet.Cells(mySuperRowIndex + 10 + j, ColumnsTotal + 5) = .Rows(j)("Unit")
                Next
            End With
            ' Adding 7 moves past the six block columns and the gap column, from 29 to 36 and
            ' later to 43.
            ColumnsTotal = ColumnsTotal + 7


            RegisterMicrosoftVisualStudio.SqlText = "select ItemName, '' as StockQty, sum(ScheduleRequiredQty) as NeedQty, '' as RequiredProd, (Select top 1 ItemUnit from scm_Items where scm_Items.ItemName=scm_PlanningScheduleItems.ItemName) as Unit from scm_PlanningScheduleItems where ScheduleNo =? and DepartmentName='Department 2' group by ItemName"
            RegisterMicrosoftVisualStudio.da.SelectCommand = New OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
            RegisterMicrosoftVisualStudio.da.SelectCommand.Parameters.AddWithValue("?", pScheduleNo & "")
            ' The Remove above had Fill rebuild the table from this query's columns, so a Clear is
            ' enough here; the sewing rows replace the cutting rows, which are already on the
            ' sheet.
            If RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanningItemsSummary") IsNot Nothing Then RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanningItemsSummary").Clear()
            RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "ExcelScmPlanningItemsSummary")
            ' Keeps the larger of the running maximum and this department's count; with 4, 7 and 2
            ' summary rows the value after the finishing query is 7.
            mySuperSummaryRowsCount = IIf(mySuperSummaryRowsCount > RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanningItemsSummary").Rows.Count, mySuperSummaryRowsCount, RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanningItemsSummary").Rows.Count)

            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 8, ColumnsTotal), mExcelSheet.Cells(mySuperRowIndex + 8, ColumnsTotal + 5))
            mExcelCellRange.Merge()
            mExcelSheet.Cells(mySuperRowIndex + 8, ColumnsTotal) = "SEWING ITEMS SUMMARY"
            mExcelCellRange.Interior.Color = Color.MistyRose

            mExcelSheet.Cells(mySuperRowIndex + 9, ColumnsTotal) = "ITEM"
            mExcelSheet.Cells(mySuperRowIndex + 9, ColumnsTotal + 3) = "STOCK QTY"
            mExcelSheet.Cells(mySuperRowIndex + 9, ColumnsTotal + 4) = "NEED"
            mExcelSheet.Cells(mySuperRowIndex + 9, ColumnsTotal + 5) = "UNIT"

            With RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanningItemsSummary")
                For j As Integer = 0 To .Rows.Count - 1
                    mExcelSheet.Cells(mySuperRowIndex + 10 + j, ColumnsTotal) = .Rows(j)("ItemName")
                    mExcelSheet.Cells(mySuperRowIndex + 10 + j, ColumnsTotal + 3) = .Rows(j)("StockQty")
                    mExcelSheet.Cells(mySuperRowIndex + 10 + j, ColumnsTotal + 4) = .Rows(j)("NeedQty")
                    mExcelSheet.Cells(mySuperRowIndex + 10 + j, ColumnsTotal + 5) = .Rows(j)("Unit")
                Next
            End With
            ColumnsTotal = ColumnsTotal + 7


            RegisterMicrosoftVisualStudio.SqlText = "select ItemName, '' as StockQty, sum(ScheduleRequiredQty) as NeedQty, '' as RequiredProd, (Select top 1 ItemUnit from scm_Items where scm_Items.ItemName=scm_PlanningScheduleItems.ItemName) as Unit from scm_PlanningScheduleItems where ScheduleNo =? and DepartmentName='Department 3' group by ItemName"
            RegisterMicrosoftVisualStudio.da.SelectCommand = New OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
            RegisterMicrosoftVisualStudio.da.SelectCommand.Parameters.AddWithValue("?", pScheduleNo & "")
            ' Department 3 summary, placed from column 43 and again replacing the previous
            ' summary's rows only after they were written.
            If RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanningItemsSummary") IsNot Nothing Then RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanningItemsSummary").Clear()
            RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "ExcelScmPlanningItemsSummary")
            mySuperSummaryRowsCount = IIf(mySuperSummaryRowsCount > RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanningItemsSummary").Rows.Count, mySuperSummaryRowsCount, RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanningItemsSummary").Rows.Count)

            mExcelCellRange = mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 8, ColumnsTotal), mExcelSheet.Cells(mySuperRowIndex + 8, ColumnsTotal + 5))
            mExcelCellRange.Merge()
            mExcelSheet.Cells(mySuperRowIndex + 8, ColumnsTotal) = "FINISHING ITEMS SUMMARY"
            mExcelCellRange.Interior.Color = Color.Honeydew

            mExcelSheet.Cells(mySuperRowIndex + 9, ColumnsTotal) = "ITEM"
            mExcelSheet.Cells(mySuperRowIndex + 9, ColumnsTotal + 3) = "STOCK QTY"
            mExcelSheet.Cells(mySuperRowIndex + 9, ColumnsTotal + 4) = "NEED"
            mExcelSheet.Cells(mySuperRowIndex + 9, ColumnsTotal + 5) = "UNIT"
            With RegisterMicrosoftVisualStudio.ds.Tables("ExcelScmPlanningItemsSummary")
                For j As Integer = 0 To .Rows.Count - 1
                    mExcelSheet.Cells(mySuperRowIndex + 10 + j, ColumnsTotal) = .Rows(j)("ItemName")
                    mExcelSheet.Cells(mySuperRowIndex + 10 + j, ColumnsTotal + 3) = .Rows(j)("StockQty")
                    mExcelSheet.Cells(mySuperRowIndex + 10 + j, ColumnsTotal + 4) = .Rows(j)("NeedQty")
                    mExcelSheet.Cells(mySuperRowIndex + 10 + j, ColumnsTotal + 5) = .Rows(j)("Unit")
                Next
            End With


            ' Merges the blank divider row between the totals and the summaries across all 48
            ' columns.
            mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 7, 1), mExcelSheet.Cells(mySuperRowIndex + 7, 48)).Merge()
            ' Fills the area left of the summaries, columns 1 to 28, with one merged block from
            ' the caption row down to the last row of the longest summary. For example,
            ' mySuperRowIndex 10 and a longest summary of 7 rows give rows 18 to 26: captions on
            ' 18, headings on 19, data on 20 to 26.
            mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 8, 1), mExcelSheet.Cells(mySuperRowIndex + mySuperSummaryRowsCount + 9, 28)).Merge()
            ' Selecting this row leaves it as the sheet's current selection when the saved
            ' workbook is opened.
            mExcelSheet.Range(mExcelSheet.Cells(mySuperRowIndex + 7, 1), mExcelSheet.Cells(mySuperRowIndex + 7, 48)).Select()


            ' UsedRange runs from the first to the last used cell, so thin borders are drawn on
            ' every cell inside it, including the gap columns and the blank cells under short item
            ' lists.
            mExcelCellRange = mExcelSheet.UsedRange
            With mExcelCellRange.Borders
                .LineStyle = Excel.XlLineStyle.xlContinuous
                .Weight = Excel.XlBorderWeight.xlThin
                .ColorIndex = Excel.XlColorIndex.xlColorIndexAutomatic
            End With
            ' The file at FileName was deleted earlier, so this writes a new file rather than
            ' replacing one.
            mExcelWorkbook.SaveAs(FileName)
            ' Closing the saved workbook before quitting leaves Excel nothing to prompt about;
            ' both references are set to Nothing afterwards.
            mExcelWorkbook.Close()
            mExcelWorkbook = Nothing
            mExcelApplication.quit()
            mExcelApplication = Nothing
            Cursor = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Cursor = Cursors.Default
            If mExcelApplication IsNot Nothing Then
                Try
                    ' Turning alerts off lets Quit discard the unsaved workbook without a save
                    ' prompt; the empty Catch keeps a failure during shutdown from raising a
                    ' second exception out of this handler.
                    mExcelApplication.DisplayAlerts = False
                    mExcelApplication.Quit()
                Catch
                End Try
                mExcelApplication = Nothing
            End If
        End Try
    End Sub
End Class
