' Builds an Excel workbook laying out one commercial invoice and saves it to a given path. The
' single method runs a stored-procedure call into a form-level DataSet, then drives a late-bound
' Excel instance from top to bottom: a header block read from the first result row, a captioned
' table with one sheet row per result row, and a totals block again read from the first row. A
' hand-kept row counter, rowNo, is advanced after every block, so each block's position depends on
' every block above it. Option Strict Off is what permits the late-bound calls on the Object
' returned by CreateObject. The form members da, Conn, ds, SqlText and NoRecords are shared with
' the rest of the class and are reused or set here.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.IO
Imports Microsoft.Office.Interop

Partial Public Class scm_CommercialInvoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the invoice for pInvoiceNo to FileName, with each "/" in the path turned into "_"
    ''' before the delete and the save. The invoice number also becomes the sheet name. Nothing is
    ''' returned: when no rows come back a message is shown and the method stops, and any exception
    ''' is shown as a message, so a caller cannot tell success from failure by the call alone.
    ''' </summary>
    Public Sub GenerateExcelFile_ScmCommercialInvoice(ByVal pInvoiceNo As String, ByVal FileName As String)

        ' The Try covers everything from the query to the save, so a database error, a missing
        ' column, a failed date conversion or an Excel error all end in the single Catch at the
        ' bottom.
        Try


            ' Only @InvoiceNo is left open as a "?" placeholder; every other argument is fixed
            ' text, including a wide date window and @ID, so within this call the result depends
            ' on the invoice number alone.
            SqlText = "Exec scm_spReports @ReportName='scmCommercialInvoice', @DateFrom='1/1/2000', @DateTo='1/1/2030', @Administrator=1, @EntryBy='', @InvoiceNo=?, @ID='101', @ReceiptNumber='', @ReceiveFromType='IC', @Branch='', @Location='', @Currency='', @PaymentMethod=''"

            ' A new command is built on each call, but the adapter da and the connection Conn are
            ' form-level members shared with other code in the class.
            da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
            ' OleDb binds "?" placeholders by position, not by name, so the "@InvoiceNo" label is
            ' only descriptive and this must stay the first and only parameter added. A Nothing
            ' invoice number is sent as an empty string.
            da.SelectCommand.Parameters.AddWithValue("@InvoiceNo", If(pInvoiceNo, ""))
            ' Fill appends to an existing table instead of replacing it, so without this Clear a
            ' second export in the same session would stack the previous invoice's rows under the
            ' new ones. On the first call the table does not exist yet, Tables returns Nothing,
            ' and the check skips the Clear.
            If ds.Tables("ExcelScmPlanning") IsNot Nothing Then ds.Tables("ExcelScmPlanning").Clear()
            da.Fill(ds, "ExcelScmPlanning")
            ' An unknown invoice returns no rows; the method stops here before the cursor changes,
            ' before any existing file is deleted and before Excel is started.
            If ds.Tables("ExcelScmPlanning").Rows.Count = 0 Then
                ' belnelor is passed as the message box caption.
                MessageBox.Show("Invalid Invoice No.", belnelor)
                Exit Sub
            End If

            ' The wait cursor is put back to Default both after the save and in the Catch.
            Me.Cursor = Cursors.WaitCursor
            ' NoRecords is a form-level flag; it is cleared only once the query has returned at
            ' least one row.
            NoRecords = False


            ' The same "/"-to-"_" replacement is used here and at SaveAs, so the file removed is
            ' exactly the one about to be written; a FileName ending in "CI/7.xls" is checked,
            ' deleted and saved as "CI_7.xls". Removing it first means SaveAs never meets an
            ' existing file at that path. Backslashes are untouched, so folder separators still
            ' work.
            If File.Exists(FileName.Replace("/", "_")) Then
                File.Delete(FileName.Replace("/", "_"))
            End If

            '-------------------creating excel file-----------
            Dim xcel As Object = CreateObject("Excel.Application")
            ' The Excel application is held as Object, so WorkBooks, Worksheets and quit are
            ' resolved at run time; the workbook and sheet are then kept in typed interop
            ' variables for the formatting calls.
            Dim NewBooK As Excel.Workbook
            Dim NewSheeT As Excel.Worksheet
            ' colNo first serves as the right edge of full-width blocks; rowNo is always the next
            ' sheet row to fill and starts at the top.
            Dim colNo As Integer = 1
            Dim rowNo As Integer = 1

            ' Workbooks.Add creates a new workbook and makes it active, so Worksheets(1) on the
            ' application in the next line is the first sheet of this new workbook.
            NewBooK = xcel.WorkBooks.Add 'Add New Workboot 
            NewSheeT = xcel.Worksheets(1) 'Call Sheet1 to NewSheeT

            ' Excel rejects "/" in sheet names, so it is swapped for "_"; any other character
            ' Excel forbids, or a name longer than 31 characters, raises an error that lands in
            ' the Catch.
            NewSheeT.Name = pInvoiceNo.Replace("/", "_") 'Rename the sheet

            ' The page is 18 columns wide, matching the 18 table columns laid out further down,
            ' from the serial number to the delivery date.
            colNo = 18

            ' Each full-width line is one merged range over columns 1 to 18; text written to
            ' Cells(rowNo, 1) shows across the whole merge because column 1 is the merged area's
            ' top-left cell.
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()

            With NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo))
                .Font.Size = 12
                .Font.Bold = True
                .HorizontalAlignment = Excel.Constants.xlCenter
                .VerticalAlignment = Excel.Constants.xlCenter
                ' RowHeight set through a range applies to the whole sheet row, so row 1 is 18
                ' points high across every column.
                .RowHeight = 18
            End With

            ' Header fields are read from Rows(0) only, while the table loop further down writes
            ' every result row as a line, so the header values are expected on the first row.
            NewSheeT.Cells(rowNo, 1) = ds.Tables("ExcelScmPlanning").Rows(0).Item("COMPANY_RES2")

            ' Rows 1 to 5 carry company fields: two name-style fields on rows 1 and 2, the address
            ' on row 3, contact details on row 4, VAT and ERC numbers on row 5.
            rowNo = rowNo + 1

            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()

            With NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo))
                .Font.Size = 16
                .HorizontalAlignment = Excel.Constants.xlCenter
                .VerticalAlignment = Excel.Constants.xlCenter
                .RowHeight = 24
            End With

            NewSheeT.Cells(rowNo, 1) = ds.Tables("ExcelScmPlanning").Rows(0).Item("COMPANY_TITLE")

            rowNo = rowNo + 1

            ' For rows 3 to 5 the formatting is applied before the merge; since every cell in the
            ' range gets the same formatting, the order of the two steps does not change the
            ' result.
            With NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo))
                .Font.Size = 11
                .RowHeight = 18
                .HorizontalAlignment = Excel.Constants.xlCenter
                .VerticalAlignment = Excel.Constants.xlCenter
            End With

            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()

            ' The five address parts are joined with & and no separator, so any spacing or commas
            ' between them must already be in the stored values.
            NewSheeT.Cells(rowNo, 1) = ds.Tables("ExcelScmPlanning").Rows(0).Item("COMPANY_ADDRESS_1") & ds.Tables("ExcelScmPlanning").Rows(0).Item("COMPANY_ADDRESS_2") & ds.Tables("ExcelScmPlanning").Rows(0).Item("COMPANY_ADDRESS_CITY") & ds.Tables("ExcelScmPlanning").Rows(0).Item("COMPANY_ADDRESS_ZIPCODE") & ds.Tables("ExcelScmPlanning").Rows(0).Item("COMPANY_ADDRESS_COUNTRY")
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Font.Bold = True

            rowNo = rowNo + 1

            With NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo))
                .Font.Size = 11
                .RowHeight = 18
                .HorizontalAlignment = Excel.Constants.xlCenter
                .VerticalAlignment = Excel.Constants.xlCenter
            End With
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()

            ' Line breaks are stripped from the telephone text only, keeping this single-line
            ' merged cell on one line; fax, web and email are appended as stored, again with no
            ' separator.
            NewSheeT.Cells(rowNo, 1) = ds.Tables("ExcelScmPlanning").Rows(0).Item("COMPANY_TELEPHONE").ToString().Replace(vbCrLf, "") & ds.Tables("ExcelScmPlanning").Rows(0).Item("COMPANY_FAX") & ds.Tables("ExcelScmPlanning").Rows(0).Item("COMPANY_WEB") & ds.Tables("ExcelScmPlanning").Rows(0).Item("COMPANY_EMAIL")
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Font.Bold = True

            rowNo = rowNo + 1

            With NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo))
                .Font.Size = 11
                .RowHeight = 18
                .HorizontalAlignment = Excel.Constants.xlCenter
                .VerticalAlignment = Excel.Constants.xlCenter
            End With
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()

            ' Label and value share one cell here; the same label-plus-value pattern is used for
            ' most single-value lines below.
            NewSheeT.Cells(rowNo, 1) = "VAT REG. No.: " & ds.Tables("ExcelScmPlanning").Rows(0).Item("COMPANY_VAT_REG_NO") & " ERC No.: " & ds.Tables("ExcelScmPlanning").Rows(0).Item("CompanyERCNo")
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Font.Bold = True

            ' Rows that are only merged and get no text act as blank spacers between blocks; row 6
            ' is the first of these.
            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()

            ' Row 7 holds the document title, the only 14-point line in the sheet.
            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Font.Size = 14
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).HorizontalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()
            NewSheeT.Cells(rowNo, 1) = "Commercial Invoice"
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Font.Bold = True


            rowNo = rowNo + 1

            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).RowHeight = 16
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).HorizontalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()
            ' CDate needs a value convertible to a date; a DBNull or unparsable InvoiceDate throws
            ' and ends the export in the Catch. In the "dd/MM/yyyy" format the "/" is the current
            ' culture's date separator, so the printed separator follows the machine's settings.
            NewSheeT.Cells(rowNo, 1) = "Invoice Number: " & ds.Tables("ExcelScmPlanning").Rows(0).Item("InvoiceNo") & " Date: " & CDate(ds.Tables("ExcelScmPlanning").Rows(0).Item("InvoiceDate")).ToString("dd/MM/yyyy")
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Font.Bold = True

            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()

            ' Rows 10 to 12 split into two merged areas side by side, columns 1 to 13 on the left
            ' and 14 to 18 on the right, so the buyer label, name and address line up against the
            ' LC, S/C and EXP references.
            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 13)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 13)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 13)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 13)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 13)).Merge()
            NewSheeT.Cells(rowNo, 1) = "Buyer:"
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 13)).Font.Bold = True

            NewSheeT.Range(NewSheeT.Cells(rowNo, 14), NewSheeT.Cells(rowNo, colNo)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 14), NewSheeT.Cells(rowNo, colNo)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 14), NewSheeT.Cells(rowNo, colNo)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 14), NewSheeT.Cells(rowNo, colNo)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 14), NewSheeT.Cells(rowNo, colNo)).Merge()
            ' LCDate goes through CDate like the invoice date, so a null or non-date value stops
            ' the whole export here.
            NewSheeT.Cells(rowNo, 14) = "LC No.: " & ds.Tables("ExcelScmPlanning").Rows(0).Item("LCNo") & " Date: " & CDate(ds.Tables("ExcelScmPlanning").Rows(0).Item("LCDate")).ToString("dd/MM/yyyy")

            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 13)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 13)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 13)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 13)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 13)).Merge()
            ' Row 11 puts the buyer name in bold on the left; the right half carries the S/C
            ' reference and date.
            NewSheeT.Cells(rowNo, 1) = ds.Tables("ExcelScmPlanning").Rows(0).Item("BuyerName")
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 13)).Font.Bold = True

            NewSheeT.Range(NewSheeT.Cells(rowNo, 14), NewSheeT.Cells(rowNo, colNo)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 14), NewSheeT.Cells(rowNo, colNo)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 14), NewSheeT.Cells(rowNo, colNo)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 14), NewSheeT.Cells(rowNo, colNo)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 14), NewSheeT.Cells(rowNo, colNo)).Merge()
            ' SCDate is converted the same way; each reference row shows number and date in one
            ' merged cell.
            NewSheeT.Cells(rowNo, 14) = "S/C No.: " & ds.Tables("ExcelScmPlanning").Rows(0).Item("SCNo") & " Date: " & CDate(ds.Tables("ExcelScmPlanning").Rows(0).Item("SCDate")).ToString("dd/MM/yyyy")


            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 13)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 13)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 13)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 13)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 13)).Merge()
            ' Row 12 pairs the buyer address with the EXP reference; unlike rows 10 and 11,
            ' neither half is set bold.
            NewSheeT.Cells(rowNo, 1) = ds.Tables("ExcelScmPlanning").Rows(0).Item("BuyerAddress")

            NewSheeT.Range(NewSheeT.Cells(rowNo, 14), NewSheeT.Cells(rowNo, colNo)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 14), NewSheeT.Cells(rowNo, colNo)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 14), NewSheeT.Cells(rowNo, colNo)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 14), NewSheeT.Cells(rowNo, colNo)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 14), NewSheeT.Cells(rowNo, colNo)).Merge()
            NewSheeT.Cells(rowNo, 14) = "EXP No.: " & ds.Tables("ExcelScmPlanning").Rows(0).Item("ExpNo") & " Date: " & CDate(ds.Tables("ExcelScmPlanning").Rows(0).Item("ExpDate")).ToString("dd/MM/yyyy")


            ' Row 13 is a spacer; rows 14 to 18 then return to full-width, left-aligned lines.
            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()

            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()
            ' Each of rows 14 to 18 repeats the same five formatting calls on columns 1 to 18
            ' before writing a label and a value; adding a line means copying one such block
            ' together with its rowNo step, which moves every later row down by one.
            NewSheeT.Cells(rowNo, 1) = "Invoice Of: " & ds.Tables("ExcelScmPlanning").Rows(0).Item("InvoiceOf")

            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()
            NewSheeT.Cells(rowNo, 1) = "Port of Loading: " & ds.Tables("ExcelScmPlanning").Rows(0).Item("PortOfLoading")

            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()
            NewSheeT.Cells(rowNo, 1) = "Port of Delivery: " & ds.Tables("ExcelScmPlanning").Rows(0).Item("PortOfDelivery")

            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()
            NewSheeT.Cells(rowNo, 1) = "Shipped Per SS: " & ds.Tables("ExcelScmPlanning").Rows(0).Item("ShippedBy")

            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()
            NewSheeT.Cells(rowNo, 1) = "Goods Size: " & ds.Tables("ExcelScmPlanning").Rows(0).Item("GoodsSize") & " Goods Description: " & ds.Tables("ExcelScmPlanning").Rows(0).Item("GoodsDescription")

            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()

            ' Rows 20 to 22 split at a different column from rows 10 to 12: columns 1 to 10 for
            ' the consignee side and 11 to 18 for the notify party.
            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 10)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 10)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 10)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 10)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 10)).Merge()
            NewSheeT.Cells(rowNo, 1) = "Consignee: "

            NewSheeT.Range(NewSheeT.Cells(rowNo, 11), NewSheeT.Cells(rowNo, colNo)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 11), NewSheeT.Cells(rowNo, colNo)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 11), NewSheeT.Cells(rowNo, colNo)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 11), NewSheeT.Cells(rowNo, colNo)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 11), NewSheeT.Cells(rowNo, colNo)).Merge()
            NewSheeT.Cells(rowNo, 11) = "Notify Party: "
            ' This bolds the whole of row 20 in one call, covering both captions.
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Font.Bold = True

            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 10)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 10)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 10)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 10)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 10)).Merge()
            NewSheeT.Cells(rowNo, 1) = ds.Tables("ExcelScmPlanning").Rows(0).Item("Consignee")
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 10)).Font.Bold = True

            NewSheeT.Range(NewSheeT.Cells(rowNo, 11), NewSheeT.Cells(rowNo, colNo)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 11), NewSheeT.Cells(rowNo, colNo)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 11), NewSheeT.Cells(rowNo, colNo)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 11), NewSheeT.Cells(rowNo, colNo)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 11), NewSheeT.Cells(rowNo, colNo)).Merge()
            NewSheeT.Cells(rowNo, 11) = ds.Tables("ExcelScmPlanning").Rows(0).Item("NotifyParty")
            NewSheeT.Range(NewSheeT.Cells(rowNo, 11), NewSheeT.Cells(rowNo, colNo)).Font.Bold = True

            '------------------------------------
            rowNo = rowNo + 1
            ' Row 22 holds the two addresses, left in regular weight.
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 10)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 10)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 10)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 10)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 10)).Merge()
            NewSheeT.Cells(rowNo, 1) = ds.Tables("ExcelScmPlanning").Rows(0).Item("ConsigneeAddress")

            NewSheeT.Range(NewSheeT.Cells(rowNo, 11), NewSheeT.Cells(rowNo, colNo)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 11), NewSheeT.Cells(rowNo, colNo)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 11), NewSheeT.Cells(rowNo, colNo)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 11), NewSheeT.Cells(rowNo, colNo)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 11), NewSheeT.Cells(rowNo, colNo)).Merge()
            NewSheeT.Cells(rowNo, 11) = ds.Tables("ExcelScmPlanning").Rows(0).Item("NotifyPartyAddress")

            ' Row 23 is a spacer; rows 24 and 25 reuse the 10/11 split for the trade-terms and
            ' payment-terms captions and their values.
            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()
            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 10)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 10)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 10)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 10)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 10)).Merge()
            NewSheeT.Cells(rowNo, 1) = "Trade Terms: "
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 10)).Font.Bold = True

            NewSheeT.Range(NewSheeT.Cells(rowNo, 11), NewSheeT.Cells(rowNo, colNo)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 11), NewSheeT.Cells(rowNo, colNo)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 11), NewSheeT.Cells(rowNo, colNo)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 11), NewSheeT.Cells(rowNo, colNo)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 11), NewSheeT.Cells(rowNo, colNo)).Merge()
            NewSheeT.Cells(rowNo, 11) = "Payment Terms: "
            NewSheeT.Range(NewSheeT.Cells(rowNo, 11), NewSheeT.Cells(rowNo, colNo)).Font.Bold = True

            '---------------
            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 10)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 10)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 10)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 10)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, 10)).Merge()
            NewSheeT.Cells(rowNo, 1) = ds.Tables("ExcelScmPlanning").Rows(0).Item("TradeTerms")

            NewSheeT.Range(NewSheeT.Cells(rowNo, 11), NewSheeT.Cells(rowNo, colNo)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 11), NewSheeT.Cells(rowNo, colNo)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 11), NewSheeT.Cells(rowNo, colNo)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 11), NewSheeT.Cells(rowNo, colNo)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 11), NewSheeT.Cells(rowNo, colNo)).Merge()
            NewSheeT.Cells(rowNo, 11) = ds.Tables("ExcelScmPlanning").Rows(0).Item("PaymentTerms")

            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()

            ' Rows 27 to 30 are full-width lines for HS code, tolerance, shipment terms, and
            ' partial shipment with the shipment date.
            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()
            NewSheeT.Cells(rowNo, 1) = "HS Code: " & ds.Tables("ExcelScmPlanning").Rows(0).Item("HSCode")

            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()
            NewSheeT.Cells(rowNo, 1) = "Tolarence: " & ds.Tables("ExcelScmPlanning").Rows(0).Item("Tolarence")

            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()
            NewSheeT.Cells(rowNo, 1) = "Shipment Terms: " & ds.Tables("ExcelScmPlanning").Rows(0).Item("ShipmentTerms")

            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()
            ' ShipmentDate also goes through CDate, so it must hold a date for the export to
            ' finish.
            NewSheeT.Cells(rowNo, 1) = "Partial Shipment: " & ds.Tables("ExcelScmPlanning").Rows(0).Item("PartialShipment") & " Shipment Date: " & CDate(ds.Tables("ExcelScmPlanning").Rows(0).Item("ShipmentDate")).ToString("dd/MM/yyyy")

            ' Row 31 is merged across all 18 columns, made bold and centered at height 14, but
            ' receives no text.
            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).RowHeight = 14
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).HorizontalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Font.Bold = True

            ' Row 32 is formatted bold and centered at height 12 before rowNo reaches it; the
            ' table captions are written into it next.
            NewSheeT.Range(NewSheeT.Cells(rowNo + 1, 1), NewSheeT.Cells(rowNo + 1, colNo)).RowHeight = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo + 1, 1), NewSheeT.Cells(rowNo + 1, colNo)).HorizontalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo + 1, 1), NewSheeT.Cells(rowNo + 1, colNo)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo + 1, 1), NewSheeT.Cells(rowNo + 1, colNo)).Font.Bold = True

            ' The header block always has the same number of lines, so the table captions always
            ' land on row 32 and the dimension sub-captions on row 33, whatever the data.
            rowNo = rowNo + 1
            ' From here colNo changes role from block width to the current caption column,
            ' stepping one at a time up to 18.
            colNo = 1

            NewSheeT.Cells(rowNo, colNo) = "SL."
            ' ColumnWidth on a one-cell range sets the width of the whole column, so these widths
            ' also size the merged header areas above; the 18 widths add to 204 character units,
            ' 112 of them in columns 1 to 10 and 92 in columns 11 to 18.
            NewSheeT.Range(NewSheeT.Cells(rowNo, colNo), NewSheeT.Cells(rowNo, colNo)).ColumnWidth = 2

            colNo = colNo + 1
            ' Column 2 is written by literal index while colNo also equals 2 at this point; the
            ' literal and the counter must agree if captions are reordered.
            NewSheeT.Cells(rowNo, 2) = "STYLE NO"
            NewSheeT.Range(NewSheeT.Cells(rowNo, colNo), NewSheeT.Cells(rowNo, colNo)).ColumnWidth = 18

            colNo = colNo + 1
            NewSheeT.Cells(rowNo, colNo) = "SIZE"
            NewSheeT.Range(NewSheeT.Cells(rowNo, colNo), NewSheeT.Cells(rowNo, colNo)).ColumnWidth = 6


            colNo = colNo + 1
            NewSheeT.Cells(rowNo, colNo) = "Contract No"
            NewSheeT.Range(NewSheeT.Cells(rowNo, colNo), NewSheeT.Cells(rowNo, colNo)).ColumnWidth = 12


            colNo = colNo + 1
            NewSheeT.Cells(rowNo, colNo) = "Item Name"
            NewSheeT.Range(NewSheeT.Cells(rowNo, colNo), NewSheeT.Cells(rowNo, colNo)).ColumnWidth = 12

            colNo = colNo + 1
            NewSheeT.Cells(rowNo, colNo) = "PO No"
            NewSheeT.Range(NewSheeT.Cells(rowNo, colNo), NewSheeT.Cells(rowNo, colNo)).ColumnWidth = 12

            colNo = colNo + 1
            NewSheeT.Cells(rowNo, colNo) = "Qunatity"
            NewSheeT.Range(NewSheeT.Cells(rowNo, colNo), NewSheeT.Cells(rowNo, colNo)).ColumnWidth = 12

            colNo = colNo + 1
            NewSheeT.Cells(rowNo, colNo) = "Unit Price"
            NewSheeT.Range(NewSheeT.Cells(rowNo, colNo), NewSheeT.Cells(rowNo, colNo)).ColumnWidth = 12

            colNo = colNo + 1
            ' Same here: the literal 9 and colNo both point at the total-price column.
            NewSheeT.Cells(rowNo, 9) = "Total Price"
            NewSheeT.Range(NewSheeT.Cells(rowNo, colNo), NewSheeT.Cells(rowNo, colNo)).ColumnWidth = 14

            colNo = colNo + 1
            NewSheeT.Cells(rowNo, colNo) = "Carton No"
            NewSheeT.Range(NewSheeT.Cells(rowNo, colNo), NewSheeT.Cells(rowNo, colNo)).ColumnWidth = 12

            colNo = colNo + 1
            NewSheeT.Cells(rowNo, colNo) = "CTN"
            NewSheeT.Range(NewSheeT.Cells(rowNo, colNo), NewSheeT.Cells(rowNo, colNo)).ColumnWidth = 12

            colNo = colNo + 1
            NewSheeT.Cells(rowNo, colNo) = "CBM"
            NewSheeT.Range(NewSheeT.Cells(rowNo, colNo), NewSheeT.Cells(rowNo, colNo)).ColumnWidth = 14

            colNo = colNo + 1
            NewSheeT.Cells(rowNo, colNo) = "Gross Weight"
            NewSheeT.Range(NewSheeT.Cells(rowNo, colNo), NewSheeT.Cells(rowNo, colNo)).ColumnWidth = 14

            colNo = colNo + 1
            NewSheeT.Cells(rowNo, colNo) = "Net Weight"
            NewSheeT.Range(NewSheeT.Cells(rowNo, colNo), NewSheeT.Cells(rowNo, colNo)).ColumnWidth = 12

            ' Column 15's caption is merged over columns 15 to 17 on row 32; the next row holds
            ' the three dimension captions beneath it in columns 15, 16 and 17.
            colNo = colNo + 1
            NewSheeT.Cells(rowNo, colNo) = "PACKING DETAILS"
            NewSheeT.Range(NewSheeT.Cells(rowNo, colNo), NewSheeT.Cells(rowNo, colNo + 2)).Merge()

            NewSheeT.Cells(rowNo + 1, colNo) = "LENGTH"
            NewSheeT.Range(NewSheeT.Cells(rowNo + 1, colNo), NewSheeT.Cells(rowNo + 1, colNo)).ColumnWidth = 8

            colNo = colNo + 1
            NewSheeT.Cells(rowNo + 1, colNo) = "HEIGHT"
            ' This width call targets row 32 instead of row 33, which makes no difference because
            ' ColumnWidth acts on the whole column.
            NewSheeT.Range(NewSheeT.Cells(rowNo, colNo), NewSheeT.Cells(rowNo, colNo)).ColumnWidth = 8

            colNo = colNo + 1
            NewSheeT.Cells(rowNo + 1, colNo) = "Width"
            NewSheeT.Range(NewSheeT.Cells(rowNo, colNo), NewSheeT.Cells(rowNo, colNo)).ColumnWidth = 8

            colNo = colNo + 1
            ' After this caption colNo is 18, and it stays 18 for the footer merges after the
            ' loop.
            NewSheeT.Cells(rowNo, colNo) = "Delivery Date"
            NewSheeT.Range(NewSheeT.Cells(rowNo, colNo), NewSheeT.Cells(rowNo, colNo)).ColumnWidth = 16


            ' Skipping two rows steps over the caption row and the dimension sub-caption row, so
            ' the first table line is row 34.
            rowNo = rowNo + 2
            With ds.Tables("ExcelScmPlanning")
                ' One sheet row per result row, in the order the query returned them; with 3
                ' result rows the lines fill rows 34 to 36 and the loop leaves rowNo at 37.
                For iRecordCount As Integer = 0 To .Rows.Count - 1
                    ' The serial number is the 1-based loop position, not a value from the data.
                    NewSheeT.Cells(rowNo, 1) = iRecordCount + 1
                    ' Columns 2 to 17 copy the field values as returned; the column order here
                    ' must match the captions written above.
                    NewSheeT.Cells(rowNo, 2) = .Rows(iRecordCount).Item("StyleNo")
                    NewSheeT.Cells(rowNo, 3) = .Rows(iRecordCount).Item("StyleSize")
                    NewSheeT.Cells(rowNo, 4) = .Rows(iRecordCount).Item("ContractNo")
                    NewSheeT.Cells(rowNo, 5) = .Rows(iRecordCount).Item("ItemName")
                    NewSheeT.Cells(rowNo, 6) = .Rows(iRecordCount).Item("PONo")
                    NewSheeT.Cells(rowNo, 7) = .Rows(iRecordCount).Item("Quantity")
                    NewSheeT.Cells(rowNo, 8) = .Rows(iRecordCount).Item("UnitPrice")
                    NewSheeT.Cells(rowNo, 9) = .Rows(iRecordCount).Item("TotalPrice")
                    NewSheeT.Cells(rowNo, 10) = .Rows(iRecordCount).Item("CartonNo")
                    NewSheeT.Cells(rowNo, 11) = .Rows(iRecordCount).Item("CTN")
                    NewSheeT.Cells(rowNo, 12) = .Rows(iRecordCount).Item("CBM")
                    NewSheeT.Cells(rowNo, 13) = .Rows(iRecordCount).Item("GrossWeight")
                    NewSheeT.Cells(rowNo, 14) = .Rows(iRecordCount).Item("NetWeight")
                    NewSheeT.Cells(rowNo, 15) = .Rows(iRecordCount).Item("Length")
                    NewSheeT.Cells(rowNo, 16) = .Rows(iRecordCount).Item("Height")
                    NewSheeT.Cells(rowNo, 17) = .Rows(iRecordCount).Item("Width")
                    ' The delivery date is converted with CDate and written as text in the
                    ' dd/MM/yyyy pattern; a null date in any result row ends the export in the
                    ' Catch, after the earlier rows were already written.
                    NewSheeT.Cells(rowNo, 18) = CDate(.Rows(iRecordCount).Item("BuyerProposedDeliveryDate")).ToString("dd/MM/yyyy")
                    rowNo = rowNo + 1

                Next
            End With
            ' With 3 lines, row 37 is left untouched and row 38 is merged as a spacer, so the
            ' totals start two rows below the last table line.
            rowNo = rowNo + 1

            ' colNo is still 18 from the caption loop, so the footer lines span the same 18
            ' columns as the header.
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()
            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()
            ' Totals are read from Rows(0) as stored, not summed from the table lines written
            ' above; each total is followed by its unit field. With 3 lines, the five total lines
            ' are rows 39 to 43.
            NewSheeT.Cells(rowNo, 1) = "Invoice Total: " & ds.Tables("ExcelScmPlanning").Rows(0).Item("InvoiceTotal") & " " & ds.Tables("ExcelScmPlanning").Rows(0).Item("InvoiceCurrency")

            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()
            NewSheeT.Cells(rowNo, 1) = "Total Quantity: " & ds.Tables("ExcelScmPlanning").Rows(0).Item("TotalQuantity") & " " & ds.Tables("ExcelScmPlanning").Rows(0).Item("QuantityUnit")


            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()
            NewSheeT.Cells(rowNo, 1) = "Total Gross Weight: " & ds.Tables("ExcelScmPlanning").Rows(0).Item("TotalGrossWeight") & " " & ds.Tables("ExcelScmPlanning").Rows(0).Item("GrossWeightUnit")

            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()
            NewSheeT.Cells(rowNo, 1) = "Total Net Weight: " & ds.Tables("ExcelScmPlanning").Rows(0).Item("TotalNetWeight") & " " & ds.Tables("ExcelScmPlanning").Rows(0).Item("NetWeightUnit")


            rowNo = rowNo + 1
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Font.Size = 12
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).RowHeight = 18
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).HorizontalAlignment = Excel.Constants.xlLeft
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).VerticalAlignment = Excel.Constants.xlCenter
            NewSheeT.Range(NewSheeT.Cells(rowNo, 1), NewSheeT.Cells(rowNo, colNo)).Merge()
            NewSheeT.Cells(rowNo, 1) = "Total Carton: " & ds.Tables("ExcelScmPlanning").Rows(0).Item("TotalCarton") & " " & ds.Tables("ExcelScmPlanning").Rows(0).Item("CartonUnit")


            ' UsedRange spans from the first used cell to the last written or formatted one, here
            ' columns 1 to 18 down to the total-carton line, so spacer rows and merged header
            ' areas get thin borders too. Borders are set after the last line is written; a row
            ' added after this point would have none.
            With NewSheeT.UsedRange.Borders
                .LineStyle = Excel.XlLineStyle.xlContinuous
                .Weight = Excel.XlBorderWeight.xlThin
                .ColorIndex = Excel.XlColorIndex.xlColorIndexAutomatic
            End With

            ' SaveAs receives the same "/"-replaced path that was checked and deleted at the
            ' start.
            NewBooK.SaveAs(FileName.Replace("/", "_"))
            ' The workbook is closed after saving, and quit then shuts the Excel instance started
            ' with CreateObject.
            NewBooK.Close()
            NewBooK = Nothing
            xcel.quit()
            xcel = Nothing
            Me.Cursor = System.Windows.Forms.Cursors.Default

        Catch ex As Exception
            ' Any failure, from the query through the save, is reported by its message text only
            ' and is not rethrown to the caller.
            MessageBox.Show(ex.Message)
            Me.Cursor = System.Windows.Forms.Cursors.Default

        End Try

    End Sub

End Class
