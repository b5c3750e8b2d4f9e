' Builds one laboratory test report for a track number and report code, then prints it, shows it
' in a viewer or exports it as a PDF. Rows come from two stored procedures and one image query and
' go into the GeneratedReports, GeneratedCultureReports and TrackTestImages tables of the form's
' dataset. These tables feed a Crystal Reports template and its three subreports. Before binding,
' the form's grid removes hidden tests, barcode and findings images are added, and CheckBoxChart
' chooses drawn charts or stored images. The adapter, command, SQL text, connection and report
' objects are form members shared by every step, so each query sets the adapter's command again
' before it fills.
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class PMS_TestReportGenerate3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TrackNumber and ReportCode select the data. format is used only as the third argument of the
    ''' first stored procedure. DefaultReportFormat picks the template object by exact text, and any
    ''' unknown text falls back to oRpt. TestImage matters only on the chart path, where "#PeakArea"
    ''' switches to a single area chart. Print sends the report to the printer instead of the
    ''' viewer. Export writes a PDF after either of those. Pad is passed straight to the report.
    ''' DoNotShow keeps the viewer form hidden.
    ''' </summary>
    Sub ShowPathologyReport(ByVal TrackNumber As String, ByVal ReportCode As String, ByVal format As String, ByVal DefaultReportFormat As String, ByVal [Export] As Boolean, ByVal TestImage As String, ByVal Print As Boolean, ByVal Pad As Boolean, Optional ByVal DoNotShow As Boolean = False)
        ' There is no Finally block, so every exit path sets the cursor back itself: the
        ' empty-result exit, the normal end and the Catch block.
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The report name is looked up once and used twice later: to filter stored images by
            ' ReportName and to build the exported PDF file name. Doubling each apostrophe keeps a
            ' code such as O'X inside the SQL string literal as O''X.
            Dim ReportName As String = GetSingleData("TestReports", "Name", "select top 1 Name from TestReports Where Code='" & Replace(ReportCode, "'", "''") & "'")
            ' Three quoted arguments are passed in order: track number, report code and format.
            ' Each has its apostrophes doubled the same way as in the lookup above.
            SqlText = "exec spPathologyReport '" & Replace(TrackNumber, "'", "''") & "' , '" & Replace(ReportCode, "'", "''") & "','" & Replace(format, "'", "''") & "'"

            ' A new command is built on the shared connection for each query. Attaching it to the
            ' shared adapter before every Fill matters, because the adapter otherwise keeps
            ' running the previous query.
            cmd = New System.Data.OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            ' With constraints off, the filled rows are not checked against any keys or non-null
            ' rules the dataset may define. The barcode and image columns can therefore stay empty
            ' until later steps fill them.
            dsTestReportGenerate.EnforceConstraints = False
            ' Fill adds rows to an existing table instead of replacing them, so the previous
            ' call's rows must be cleared first. The table is checked for Nothing because Fill
            ' creates it on the first call.
            If dsTestReportGenerate.Tables("GeneratedReports") IsNot Nothing Then dsTestReportGenerate.Tables("GeneratedReports").Clear()
            ' After this Fill, GeneratedReports holds one row per test line returned for the track
            ' number and report code. Every later step reads or edits those rows.
            da.Fill(dsTestReportGenerate, "GeneratedReports")
            Dim dt = dsTestReportGenerate.Tables("GeneratedReports")
            ' An empty result ends the call with a message before any barcode, file or report work
            ' is done. This check runs before the grid filter, so a result whose rows the grid
            ' later removes entirely gets past it.
            If dt.Rows.Count < 1 Then
                MessageBox.Show("No record found")
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' Rows are walked from last to first because RemoveAt shifts every later row down by
            ' one. Removing row 2 of rows 0 to 2 leaves rows 0 and 1 where they were, so the next
            ' index is still valid.
            For i As Integer = dt.Rows.Count - 1 To 0 Step -1
                ' For each report row, the grid is searched for a row with the same test name
                ' whose ShowTest box is unchecked. A match means the user chose to hide that test
                ' from this report.
                For gr As Integer = 0 To DataGridView1.Rows.Count - 1
                    ' Names are compared after trimming on both sides, so "ALT " in the grid
                    ' matches "ALT" in the data. And does not short-circuit, so the TestName cell
                    ' is read for every grid row, and each of those cells needs a value.
                    If DataGridView1.Rows(gr).Cells("ShowTest").Value = False And DataGridView1.Rows(gr).Cells("TestName").Value.ToString.Trim = dt.Rows(i)("Test_Title").ToString.Trim Then
                        dt.Rows.RemoveAt(i)
                        ' Leaving the grid loop right after removal stops the check from going on
                        ' against dt.Rows(i). That index now points at a different row, or past
                        ' the end when the last row was removed.
                        Exit For
                    End If
                Next
            Next
            ' Commits the table's row states after the filter, so the rows that remain carry no
            ' pending changes when the barcode columns are written below.
            dt.AcceptChanges()

            ' One picture box serves as a scratch canvas for all three barcodes. Each DrawBarCode
            ' call replaces its image, so the bytes of each barcode must be taken before the next
            ' one is drawn.
            DrawBarCode(TrackNumber, PictureBoxTrackNumberBarcode, 1, 18)
            Dim TrackNumberBarcode As Byte() = ConvertImagetoBytes(PictureBoxTrackNumberBarcode.Image)
            ' The second barcode encodes the track number and report code joined with nothing
            ' between them. For example, track T100 and code R5 give T100R5.
            DrawBarCode(TrackNumber & ReportCode, PictureBoxTrackNumberBarcode, 1, 18)
            Dim ReportIDBarcode As Byte() = ConvertImagetoBytes(PictureBoxTrackNumberBarcode.Image)
            ' The patient barcode comes from the first remaining row only, so every row gets the
            ' same patient barcode. If the grid filter removed every row, this index throws and
            ' control goes to the Catch block.
            DrawBarCode(dt.Rows(0)("PatientId"), PictureBoxTrackNumberBarcode, 1, 18)
            ' Only the patient barcode is turned a quarter turn before conversion. The two
            ' barcodes above keep their drawn direction. The picture box keeps showing the rotated
            ' image after this.
            PictureBoxTrackNumberBarcode.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
            Dim PatientIDBarcode As Byte() = ConvertImagetoBytes(PictureBoxTrackNumberBarcode.Image)
            ' The same three byte arrays are written into every row, so the template can show the
            ' barcodes in any section, whichever row it is printing.
            For i As Integer = 0 To dt.Rows.Count - 1
                dt.Rows(i)("TrackNumberBarCode") = TrackNumberBarcode
                dt.Rows(i)("ReportIDBarCode") = ReportIDBarcode
                dt.Rows(i)("PatientIDBarCode") = PatientIDBarcode
            Next
            ' Clearing these locals only drops the method's own references. The rows filled above
            ' still hold the barcode arrays.
            ReportIDBarcode = Nothing
            TrackNumberBarcode = Nothing
            PatientIDBarcode = Nothing

            ' The first row's findings text is loaded as RTF into a RichTextBox that is never
            ' shown, so it can be drawn to a bitmap. Text that is not valid RTF makes the Rtf
            ' setter throw, which ends in the Catch block.
            Dim rtbCreatePng As New RichTextBox()
            rtbCreatePng.Rtf = dt.Rows(0)("PF_Findings")
            ' The height comes from the measured rich text, and the width is fixed at 700. The
            ' saved picture therefore grows in height with the findings but never in width.
            rtbCreatePng.Height = DrawRichTextBoxToBitmap.CalculateRichTextHeight(dt.Rows(0)("PF_Findings"))
            rtbCreatePng.Width = 700
            ' Written through a file stream: the picture's own Save takes the path as it stands.
            Using Png As New FileStream("D:\Belnelor\ERPReports\PatientReports\" & dt.Rows(0)("TrackNumber") & "_" & dt.Rows(0)("ReportCode") & ".png", FileMode.Create)
                ' DrawRTB renders the prepared box to an image, and the image is written as PNG
                ' into the open stream. The Using block closes the file even when the save throws.
                DrawRichTextBoxToBitmap.DrawRTB(rtbCreatePng).Save(Png, Imaging.ImageFormat.Png)
            End Using

            ' The second stored procedure takes only the track number and report code, not the
            ' format. Its rows feed subreport 0 of whichever template is chosen.
            SqlText = "exec spPatientCultureReport '" & Replace(TrackNumber, "'", "''") & "','" & Replace(ReportCode, "'", "''") & "'"

            cmd = New System.Data.OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            dsTestReportGenerate.EnforceConstraints = False
            If dsTestReportGenerate.Tables("GeneratedCultureReports") IsNot Nothing Then dsTestReportGenerate.Tables("GeneratedCultureReports").Clear()
            ' Cleared and filled the same way as GeneratedReports, so culture rows from an earlier
            ' track number do not carry over.
            da.Fill(dsTestReportGenerate, "GeneratedCultureReports")

            ' Both branches fill TrackTestImages with the same four columns: TrackNumber,
            ' ImageName, TrackImages and ImageDescription. Subreports 1 and 2 can bind it in the
            ' same way whichever path ran.
            If CheckBoxChart.Checked Then

                ' The first part lists each distinct test whose stored chart value is longer than
                ' 10 characters. The UNION adds one test with a value shorter than 10, and the
                ' result is sorted by test name, descending. A value of exactly 10 characters
                ' meets neither condition. TrackImages starts as a null binary placeholder that
                ' the loop below fills, and ImageDescription is an empty string.
                SqlText = "select Distinct SampleID as TrackNumber, TestName as ImageName, cast(null as varbinary(max)) as TrackImages, '' as ImageDescription from DataImportDataChart where SampleID='" & Replace(TrackNumber, "'", "''") & "' and len(ChartValue)>10 " &
                      "UNION select top 1 SampleID as TrackNumber, TestName as ImageName, cast(null as varbinary(max)) as TrackImages, '' as ImageDescription from DataImportDataChart Where SampleID='" & Replace(TrackNumber, "'", "''") & "' and len(ChartValue)<10 Order by TestName Desc"
                cmd = New System.Data.OleDb.OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd

                If dsTestReportGenerate.Tables("TrackTestImages") IsNot Nothing Then dsTestReportGenerate.Tables("TrackTestImages").Clear()
                da.Fill(dsTestReportGenerate, "TrackTestImages")
                ' The chart control is enlarged by 140 in height and 270 in width only while
                ' images are captured, so the saved PNGs come out at the larger size. The sizes
                ' are restored after the loop. An exception inside the loop goes to Catch and
                ' leaves the chart enlarged.
                Chart1.Height += 140
                Chart1.Width += 270
                ' Each listed test is drawn into Chart1 and captured into its own row. The capture
                ' reads whatever Chart1 holds right after the drawing call, so drawing and saving
                ' must stay in this order.
                For j As Integer = 0 To dsTestReportGenerate.Tables("TrackTestImages").Rows.Count - 1
                    ' In peak-area mode only the first listed test is drawn, as an area chart, and
                    ' Exit For skips the rest. Any further rows keep a null TrackImages value.
                    If TestImage = "#PeakArea" Then
                        ShowAreaChart(TrackNumber, dsTestReportGenerate.Tables("TrackTestImages").Rows(j)("ImageName"))
                        ' SaveImage writes the current chart into a memory stream as PNG. ToArray
                        ' turns it into the byte array stored in the row's TrackImages column.
                        Dim ChartImage As New MemoryStream()
                        Chart1.SaveImage(ChartImage, Imaging.ImageFormat.Png)
                        dsTestReportGenerate.Tables("TrackTestImages").Rows(j)("TrackImages") = ChartImage.ToArray()
                        Exit For
                    Else
                        ' In the default mode every listed test gets its own chart. Three tests
                        ' with long chart values plus the one short-value test give four images in
                        ' the table.
                        ShowChart(TrackNumber, dsTestReportGenerate.Tables("TrackTestImages").Rows(j)("ImageName"))
                        Dim ChartImage As New MemoryStream()
                        Chart1.SaveImage(ChartImage, Imaging.ImageFormat.Png)
                        dsTestReportGenerate.Tables("TrackTestImages").Rows(j)("TrackImages") = ChartImage.ToArray()
                    End If
                Next
                ' Undoes the enlargement above, so the chart on the form goes back to its size
                ' from before this call.
                Chart1.Height -= 140
                Chart1.Width -= 270
            Else
                ' Dose1 is read from the first report row and used as a Boolean. A DBNull there
                ' cannot be converted, so it ends in the Catch block. True selects the images
                ' stored for this track number; False selects the images stored under the track
                ' number '0000'. Both filter by the report name found at the start.
                If dsTestReportGenerate.Tables("GeneratedReports").Rows(0)("Dose1") Then
                    ' Stored images are renamed to TrackImages in the query, so their column
                    ' matches the chart path's column name and the same subreport bindings work
                    ' for both.
                    SqlText = "select TrackNumber, ImageName, TrackImage as TrackImages, ImageDescription from TrackImages where TrackNumber='" & Replace(TrackNumber, "'", "''") & "' and ReportName='" & Replace(ReportName, "'", "''") & "'"
                Else
                    SqlText = "select TrackNumber, ImageName, TrackImage as TrackImages, ImageDescription from TrackImages where TrackNumber='0000' and ReportName='" & Replace(ReportName, "'", "''") & "'"
                End If
                cmd = New System.Data.OleDb.OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd

                ' The images table is cleared before each fill, on this path as on the chart path,
                ' so images from an earlier call never mix with the new ones.
                If dsTestReportGenerate.Tables("TrackTestImages") IsNot Nothing Then dsTestReportGenerate.Tables("TrackTestImages").Clear()
                da.Fill(dsTestReportGenerate, "TrackTestImages")
            End If
            ' When no test unit is set and normal ranges are hidden, oRpt is reloaded from the
            ' template file that shows only test names and results. This happens before binding,
            ' so SetDataSource below applies to the newly loaded template. The load affects only
            ' the fallback branch, because every named format uses its own report object.
            If TestUnit = "" And ShowTestNormalRange = False Then
                oRpt.Load(ClassLibraryMicrosoftVisualStudio.ResourcePath & "\Reports\CrystalReportPMSPathologyReportWithTestNameAndResultOnly.rpt")
            End If
            ' Every branch below repeats the same six steps on a different report object. A new
            ' format needs matching branches in this chain and in the print, viewer and export
            ' chains. A format missing from any of them silently falls back to oRpt there.
            If DefaultReportFormat = "Basic Format 2" Then
                ' The main body of every template is bound to the filtered GeneratedReports table,
                ' which now holds the barcode bytes.
                oRptBasicFormat2.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                ' Subreports are addressed by position. Each template must keep the culture
                ' subreport first and two image subreports second and third, or the tables bind to
                ' the wrong sections.
                oRptBasicFormat2.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                ' The same TrackTestImages table feeds both image subreports, so any difference
                ' between them comes from the templates alone.
                oRptBasicFormat2.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptBasicFormat2.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                ' The first parameter is set by index and receives the appointment's date and time
                ' joined as text. The date part's text, a space and the long time text are parsed
                ' back by CDate, so both must be in formats the current culture can read.
                oRptBasicFormat2.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                ' The Pad and UserName parameters are set by name, so every template needs
                ' parameter fields with exactly these names.
                oRptBasicFormat2.SetParameterValue("Pad", Pad)
                oRptBasicFormat2.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Without Border" Then
                ' Same binding as the Basic Format 2 branch. Only the target object differs.
                oRptWithoutBorder.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptWithoutBorder.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptWithoutBorder.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptWithoutBorder.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptWithoutBorder.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptWithoutBorder.SetParameterValue("Pad", Pad)
                oRptWithoutBorder.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "CBC With Image" Then
                oRptCBCWithImage.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptCBCWithImage.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptCBCWithImage.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptCBCWithImage.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptCBCWithImage.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptCBCWithImage.SetParameterValue("Pad", Pad)
                oRptCBCWithImage.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "CBC With Image 2" Then
                oRptCBCWithImage2.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptCBCWithImage2.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptCBCWithImage2.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptCBCWithImage2.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptCBCWithImage2.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptCBCWithImage2.SetParameterValue("Pad", Pad)
                oRptCBCWithImage2.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Without Border 2" Then
                oRptWithoutBorder2.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptWithoutBorder2.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptWithoutBorder2.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptWithoutBorder2.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptWithoutBorder2.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptWithoutBorder2.SetParameterValue("Pad", Pad)
                oRptWithoutBorder2.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Urine Format 1" Then
                oRptUrineFormat1.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptUrineFormat1.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptUrineFormat1.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptUrineFormat1.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptUrineFormat1.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptUrineFormat1.SetParameterValue("Pad", Pad)
                oRptUrineFormat1.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Urine Format 2" Then
                oRptUrineFormat2.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptUrineFormat2.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptUrineFormat2.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptUrineFormat2.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptUrineFormat2.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptUrineFormat2.SetParameterValue("Pad", Pad)
                oRptUrineFormat2.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Urine Profile 1" Then
                oRptUrineProfile1.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptUrineProfile1.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptUrineProfile1.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptUrineProfile1.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptUrineProfile1.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptUrineProfile1.SetParameterValue("Pad", Pad)
                oRptUrineProfile1.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Urine Profile 2" Then
                oRptUrineProfile2.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptUrineProfile2.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptUrineProfile2.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptUrineProfile2.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptUrineProfile2.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptUrineProfile2.SetParameterValue("Pad", Pad)
                oRptUrineProfile2.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Hematology" Then
                oRptHematology.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptHematology.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptHematology.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptHematology.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptHematology.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptHematology.SetParameterValue("Pad", Pad)
                oRptHematology.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Hematology Format 2" Then
                ' Same six steps again. Keeping these branches identical lets the print, viewer
                ' and export chains assume every report is fully bound.
                oRptHematologyFormat2.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptHematologyFormat2.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptHematologyFormat2.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptHematologyFormat2.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptHematologyFormat2.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptHematologyFormat2.SetParameterValue("Pad", Pad)
                oRptHematologyFormat2.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Hemoglobin" Then
                oRptHemoglobin.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptHemoglobin.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptHemoglobin.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptHemoglobin.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptHemoglobin.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptHemoglobin.SetParameterValue("Pad", Pad)
                oRptHemoglobin.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Hormone" Then
                oRptHormone.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptHormone.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptHormone.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptHormone.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptHormone.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptHormone.SetParameterValue("Pad", Pad)
                oRptHormone.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Biochemistry Format 1" Then
                oRptBiochemistryFormat1.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptBiochemistryFormat1.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptBiochemistryFormat1.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptBiochemistryFormat1.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptBiochemistryFormat1.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptBiochemistryFormat1.SetParameterValue("Pad", Pad)
                oRptBiochemistryFormat1.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Biochemistry Format 2" Then
                oRptBiochemistryFormat2.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptBiochemistryFormat2.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptBiochemistryFormat2.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptBiochemistryFormat2.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptBiochemistryFormat2.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptBiochemistryFormat2.SetParameterValue("Pad", Pad)
                oRptBiochemistryFormat2.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Biochemistry Format 3" Then
                oRptBiochemistryFormat3.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptBiochemistryFormat3.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptBiochemistryFormat3.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptBiochemistryFormat3.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptBiochemistryFormat3.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptBiochemistryFormat3.SetParameterValue("Pad", Pad)
                oRptBiochemistryFormat3.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Urine Profile 3" Then
                oRptUrineProfile3.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptUrineProfile3.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptUrineProfile3.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptUrineProfile3.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptUrineProfile3.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptUrineProfile3.SetParameterValue("Pad", Pad)
                oRptUrineProfile3.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Histopathology Format 1" Then
                oRptHistopathologyFormat1.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptHistopathologyFormat1.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptHistopathologyFormat1.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptHistopathologyFormat1.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptHistopathologyFormat1.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptHistopathologyFormat1.SetParameterValue("Pad", Pad)
                oRptHistopathologyFormat1.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Cytology Format 1" Then
                oRptCytologyFormat1.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptCytologyFormat1.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptCytologyFormat1.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptCytologyFormat1.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptCytologyFormat1.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptCytologyFormat1.SetParameterValue("Pad", Pad)
                oRptCytologyFormat1.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Basic Format 3" Then
                oRptBasicFormat3.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptBasicFormat3.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptBasicFormat3.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptBasicFormat3.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptBasicFormat3.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptBasicFormat3.SetParameterValue("Pad", Pad)
                oRptBasicFormat3.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Biochemistry Format 4" Then
                oRptBiochemistry4.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptBiochemistry4.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptBiochemistry4.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptBiochemistry4.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptBiochemistry4.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptBiochemistry4.SetParameterValue("Pad", Pad)
                oRptBiochemistry4.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Biochemistry Format 5" Then
                oRptBiochemistry5.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptBiochemistry5.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptBiochemistry5.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptBiochemistry5.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptBiochemistry5.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptBiochemistry5.SetParameterValue("Pad", Pad)
                oRptBiochemistry5.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Biochemistry Format 6" Then
                oRptBiochemistry6.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptBiochemistry6.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptBiochemistry6.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptBiochemistry6.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptBiochemistry6.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptBiochemistry6.SetParameterValue("Pad", Pad)
                oRptBiochemistry6.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "CBC With Image 3" Then
                oRptCBCWithImage3.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptCBCWithImage3.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptCBCWithImage3.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptCBCWithImage3.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptCBCWithImage3.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptCBCWithImage3.SetParameterValue("Pad", Pad)
                oRptCBCWithImage3.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Hemoglobin 2" Then
                oRptHemoglobin2.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptHemoglobin2.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptHemoglobin2.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptHemoglobin2.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptHemoglobin2.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptHemoglobin2.SetParameterValue("Pad", Pad)
                oRptHemoglobin2.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Hormone 2" Then
                oRptHormone2.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptHormone2.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptHormone2.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptHormone2.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptHormone2.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptHormone2.SetParameterValue("Pad", Pad)
                oRptHormone2.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Urine Profile 4" Then
                oRptUrineProfile4.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptUrineProfile4.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptUrineProfile4.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptUrineProfile4.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptUrineProfile4.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptUrineProfile4.SetParameterValue("Pad", Pad)
                oRptUrineProfile4.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Without Border 3" Then
                oRptWithoutBorder3.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptWithoutBorder3.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptWithoutBorder3.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptWithoutBorder3.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptWithoutBorder3.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptWithoutBorder3.SetParameterValue("Pad", Pad)
                oRptWithoutBorder3.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Without Border 4" Then
                ' Like the other named formats, this branch also gives subreports 1 and 2 the same
                ' images table and the first parameter the appointment date and time.
                oRptWithoutBorder4.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptWithoutBorder4.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptWithoutBorder4.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptWithoutBorder4.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptWithoutBorder4.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptWithoutBorder4.SetParameterValue("Pad", Pad)
                oRptWithoutBorder4.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Microbiology Format 1" Then
                oRptMicrobiologyFormat1.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptMicrobiologyFormat1.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptMicrobiologyFormat1.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptMicrobiologyFormat1.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptMicrobiologyFormat1.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptMicrobiologyFormat1.SetParameterValue("Pad", Pad)
                oRptMicrobiologyFormat1.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Microbiology Format 2" Then
                oRptMicrobiologyFormat2.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptMicrobiologyFormat2.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptMicrobiologyFormat2.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptMicrobiologyFormat2.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptMicrobiologyFormat2.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptMicrobiologyFormat2.SetParameterValue("Pad", Pad)
                oRptMicrobiologyFormat2.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Microbiology Format 3" Then
                oRptMicrobiologyFormat3.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptMicrobiologyFormat3.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptMicrobiologyFormat3.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptMicrobiologyFormat3.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptMicrobiologyFormat3.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptMicrobiologyFormat3.SetParameterValue("Pad", Pad)
                oRptMicrobiologyFormat3.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Microbiology Format 4" Then
                oRptMicrobiologyFormat4.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptMicrobiologyFormat4.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptMicrobiologyFormat4.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptMicrobiologyFormat4.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptMicrobiologyFormat4.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptMicrobiologyFormat4.SetParameterValue("Pad", Pad)
                oRptMicrobiologyFormat4.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Microbiology Format 5" Then
                oRptMicrobiologyFormat5.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptMicrobiologyFormat5.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptMicrobiologyFormat5.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptMicrobiologyFormat5.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptMicrobiologyFormat5.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptMicrobiologyFormat5.SetParameterValue("Pad", Pad)
                oRptMicrobiologyFormat5.SetParameterValue("UserName", UserName)
            ElseIf DefaultReportFormat = "Microbiology Format 6" Then
                oRptMicrobiologyFormat6.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRptMicrobiologyFormat6.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRptMicrobiologyFormat6.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptMicrobiologyFormat6.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRptMicrobiologyFormat6.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRptMicrobiologyFormat6.SetParameterValue("Pad", Pad)
                oRptMicrobiologyFormat6.SetParameterValue("UserName", UserName)
            Else
                ' Any unmatched format name, including an empty one, binds oRpt. That may be the
                ' template reloaded above when units and normal ranges are off.
                oRpt.SetDataSource(dsTestReportGenerate.Tables("GeneratedReports"))
                oRpt.Subreports(0).SetDataSource(dsTestReportGenerate.Tables("GeneratedCultureReports"))
                oRpt.Subreports(1).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRpt.Subreports(2).SetDataSource(dsTestReportGenerate.Tables("TrackTestImages"))
                oRpt.SetParameterValue(0, CDate(Me.DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))
                oRpt.SetParameterValue("Pad", Pad)
                oRpt.SetParameterValue("UserName", UserName)
            End If

            ' Printing and viewing exclude each other: Print true sends the bound report to
            ' ReportByRegularPrinter and no viewer form is created.
            If Print Then
                If DefaultReportFormat = "Basic Format 2" Then
                    ' The report chosen here must match the one bound above for the same format
                    ' text; otherwise an unbound template would be printed.
                    ReportByRegularPrinter(oRptBasicFormat2, 1)
                ElseIf DefaultReportFormat = "Without Border" Then
                    ReportByRegularPrinter(oRptWithoutBorder, 1)
                ElseIf DefaultReportFormat = "CBC With Image" Then
                    ReportByRegularPrinter(oRptCBCWithImage, 1)
                ElseIf DefaultReportFormat = "CBC With Image 2" Then
                    ReportByRegularPrinter(oRptCBCWithImage2, 1)
                ElseIf DefaultReportFormat = "Without Border 2" Then
                    ReportByRegularPrinter(oRptWithoutBorder2, 1)
                ElseIf DefaultReportFormat = "Urine Format 1" Then
                    ReportByRegularPrinter(oRptUrineFormat1, 1)
                ElseIf DefaultReportFormat = "Urine Format 2" Then
                    ReportByRegularPrinter(oRptUrineFormat2, 1)
                ElseIf DefaultReportFormat = "Urine Profile 1" Then
                    ReportByRegularPrinter(oRptUrineProfile1, 1)
                ElseIf DefaultReportFormat = "Urine Profile 2" Then
                    ReportByRegularPrinter(oRptUrineProfile2, 1)
                ElseIf DefaultReportFormat = "Hematology" Then
                    ReportByRegularPrinter(oRptHematology, 1)
                ElseIf DefaultReportFormat = "Hematology Format 2" Then
                    ReportByRegularPrinter(oRptHematologyFormat2, 1)
                ElseIf DefaultReportFormat = "Hemoglobin" Then
                    ReportByRegularPrinter(oRptHemoglobin, 1)
                ElseIf DefaultReportFormat = "Hormone" Then
                    ReportByRegularPrinter(oRptHormone, 1)
                ElseIf DefaultReportFormat = "Biochemistry Format 1" Then
                    ReportByRegularPrinter(oRptBiochemistryFormat1, 1)
                ElseIf DefaultReportFormat = "Biochemistry Format 2" Then
                    ReportByRegularPrinter(oRptBiochemistryFormat2, 1)
                ElseIf DefaultReportFormat = "Biochemistry Format 3" Then
                    ReportByRegularPrinter(oRptBiochemistryFormat3, 1)
                ElseIf DefaultReportFormat = "Urine Profile 3" Then
                    ReportByRegularPrinter(oRptUrineProfile3, 1)
                ElseIf DefaultReportFormat = "Histopathology Format 1" Then
                    ReportByRegularPrinter(oRptHistopathologyFormat1, 1)
                ElseIf DefaultReportFormat = "Cytology Format 1" Then
                    ReportByRegularPrinter(oRptCytologyFormat1, 1)
                ElseIf DefaultReportFormat = "Basic Format 3" Then
                    ReportByRegularPrinter(oRptBasicFormat3, 1)
                ElseIf DefaultReportFormat = "Biochemistry Format 4" Then
                    ReportByRegularPrinter(oRptBiochemistry4, 1)
                ElseIf DefaultReportFormat = "Biochemistry Format 5" Then
                    ReportByRegularPrinter(oRptBiochemistry5, 1)
                ElseIf DefaultReportFormat = "Biochemistry Format 6" Then
                    ReportByRegularPrinter(oRptBiochemistry6, 1)
                ElseIf DefaultReportFormat = "CBC With Image 3" Then
                    ReportByRegularPrinter(oRptCBCWithImage3, 1)
                ElseIf DefaultReportFormat = "Hemoglobin 2" Then
                    ReportByRegularPrinter(oRptHemoglobin2, 1)
                ElseIf DefaultReportFormat = "Hormone 2" Then
                    ReportByRegularPrinter(oRptHormone2, 1)
                ElseIf DefaultReportFormat = "Urine Profile 4" Then
                    ReportByRegularPrinter(oRptUrineProfile4, 1)
                ElseIf DefaultReportFormat = "Without Border 3" Then
                    ReportByRegularPrinter(oRptWithoutBorder3, 1)
                ElseIf DefaultReportFormat = "Without Border 4" Then
                    ReportByRegularPrinter(oRptWithoutBorder4, 1)
                ElseIf DefaultReportFormat = "Microbiology Format 1" Then
                    ReportByRegularPrinter(oRptMicrobiologyFormat1, 1)
                ElseIf DefaultReportFormat = "Microbiology Format 2" Then
                    ReportByRegularPrinter(oRptMicrobiologyFormat2, 1)
                ElseIf DefaultReportFormat = "Microbiology Format 3" Then
                    ReportByRegularPrinter(oRptMicrobiologyFormat3, 1)
                ElseIf DefaultReportFormat = "Microbiology Format 4" Then
                    ReportByRegularPrinter(oRptMicrobiologyFormat4, 1)
                ElseIf DefaultReportFormat = "Microbiology Format 5" Then
                    ReportByRegularPrinter(oRptMicrobiologyFormat5, 1)
                ElseIf DefaultReportFormat = "Microbiology Format 6" Then
                    ReportByRegularPrinter(oRptMicrobiologyFormat6, 1)
                Else
                    ' Fallback print target, paired with the oRpt binding branch.
                    ReportByRegularPrinter(oRpt, 1)
                End If
            Else
                ' A new viewer form is created for each call, so several reports can be open side
                ' by side.
                Dim frm As New Report
                If DefaultReportFormat = "Basic Format 2" Then
                    ' The viewer gets the same report object that was bound and given parameters
                    ' above, so it shows the filtered rows and images.
                    frm.CrystalReportViewer1.ReportSource = oRptBasicFormat2
                ElseIf DefaultReportFormat = "Without Border" Then
                    frm.CrystalReportViewer1.ReportSource = oRptWithoutBorder
                ElseIf DefaultReportFormat = "CBC With Image" Then
                    frm.CrystalReportViewer1.ReportSource = oRptCBCWithImage
                ElseIf DefaultReportFormat = "CBC With Image 2" Then
                    frm.CrystalReportViewer1.ReportSource = oRptCBCWithImage2
                ElseIf DefaultReportFormat = "Without Border 2" Then
                    frm.CrystalReportViewer1.ReportSource = oRptWithoutBorder2
                ElseIf DefaultReportFormat = "Urine Format 1" Then
                    frm.CrystalReportViewer1.ReportSource = oRptUrineFormat1
                ElseIf DefaultReportFormat = "Urine Format 2" Then
                    frm.CrystalReportViewer1.ReportSource = oRptUrineFormat2
                ElseIf DefaultReportFormat = "Urine Profile 1" Then
                    frm.CrystalReportViewer1.ReportSource = oRptUrineProfile1
                ElseIf DefaultReportFormat = "Urine Profile 2" Then
                    frm.CrystalReportViewer1.ReportSource = oRptUrineProfile2
                ElseIf DefaultReportFormat = "Hematology" Then
                    frm.CrystalReportViewer1.ReportSource = oRptHematology
                ElseIf DefaultReportFormat = "Hematology Format 2" Then
                    frm.CrystalReportViewer1.ReportSource = oRptHematologyFormat2
                ElseIf DefaultReportFormat = "Hemoglobin" Then
                    frm.CrystalReportViewer1.ReportSource = oRptHemoglobin
                ElseIf DefaultReportFormat = "Hormone" Then
                    frm.CrystalReportViewer1.ReportSource = oRptHormone
                ElseIf DefaultReportFormat = "Biochemistry Format 1" Then
                    frm.CrystalReportViewer1.ReportSource = oRptBiochemistryFormat1
                ElseIf DefaultReportFormat = "Biochemistry Format 2" Then
                    frm.CrystalReportViewer1.ReportSource = oRptBiochemistryFormat2
                ElseIf DefaultReportFormat = "Biochemistry Format 3" Then
                    frm.CrystalReportViewer1.ReportSource = oRptBiochemistryFormat3
                ElseIf DefaultReportFormat = "Urine Profile 3" Then
                    frm.CrystalReportViewer1.ReportSource = oRptUrineProfile3
                ElseIf DefaultReportFormat = "Histopathology Format 1" Then
                    frm.CrystalReportViewer1.ReportSource = oRptHistopathologyFormat1
                ElseIf DefaultReportFormat = "Cytology Format 1" Then
                    frm.CrystalReportViewer1.ReportSource = oRptCytologyFormat1
                ElseIf DefaultReportFormat = "Basic Format 3" Then
                    frm.CrystalReportViewer1.ReportSource = oRptBasicFormat3
                ElseIf DefaultReportFormat = "Biochemistry Format 4" Then
                    frm.CrystalReportViewer1.ReportSource = oRptBiochemistry4
                ElseIf DefaultReportFormat = "Biochemistry Format 5" Then
                    frm.CrystalReportViewer1.ReportSource = oRptBiochemistry5
                ElseIf DefaultReportFormat = "Biochemistry Format 6" Then
                    frm.CrystalReportViewer1.ReportSource = oRptBiochemistry6
                ElseIf DefaultReportFormat = "CBC With Image 3" Then
                    frm.CrystalReportViewer1.ReportSource = oRptCBCWithImage3
                ElseIf DefaultReportFormat = "Hemoglobin 2" Then
                    frm.CrystalReportViewer1.ReportSource = oRptHemoglobin2
                ElseIf DefaultReportFormat = "Hormone 2" Then
                    frm.CrystalReportViewer1.ReportSource = oRptHormone2
                ElseIf DefaultReportFormat = "Urine Profile 4" Then
                    frm.CrystalReportViewer1.ReportSource = oRptUrineProfile4
                ElseIf DefaultReportFormat = "Without Border 3" Then
                    frm.CrystalReportViewer1.ReportSource = oRptWithoutBorder3
                ElseIf DefaultReportFormat = "Without Border 4" Then
                    frm.CrystalReportViewer1.ReportSource = oRptWithoutBorder4
                ElseIf DefaultReportFormat = "Microbiology Format 1" Then
                    frm.CrystalReportViewer1.ReportSource = oRptMicrobiologyFormat1
                ElseIf DefaultReportFormat = "Microbiology Format 2" Then
                    frm.CrystalReportViewer1.ReportSource = oRptMicrobiologyFormat2
                ElseIf DefaultReportFormat = "Microbiology Format 3" Then
                    frm.CrystalReportViewer1.ReportSource = oRptMicrobiologyFormat3
                ElseIf DefaultReportFormat = "Microbiology Format 4" Then
                    frm.CrystalReportViewer1.ReportSource = oRptMicrobiologyFormat4
                ElseIf DefaultReportFormat = "Microbiology Format 5" Then
                    frm.CrystalReportViewer1.ReportSource = oRptMicrobiologyFormat5
                ElseIf DefaultReportFormat = "Microbiology Format 6" Then
                    frm.CrystalReportViewer1.ReportSource = oRptMicrobiologyFormat6
                Else
                    ' Fallback viewer source, matching the oRpt binding.
                    frm.CrystalReportViewer1.ReportSource = oRpt
                End If
                ' With DoNotShow set, the viewer form is created and given its source but never
                ' refreshed, sized or shown.
                If DoNotShow = False Then
                    ' Refresh makes the viewer render the source it was just given before the form
                    ' appears.
                    frm.CrystalReportViewer1.Refresh()
                    frm.WindowState = FormWindowState.Maximized
                    ' The viewer joins the same MDI container as this form. If this form has no
                    ' MDI parent, the value is Nothing and the viewer opens as a normal top-level
                    ' window.
                    frm.MdiParent = Me.MdiParent
                    frm.Show()
                End If
            End If
            ' The cursor goes back to normal before exporting, so a PDF export runs with the
            ' default cursor.
            Me.Cursor = Cursors.Default

            ' Exporting does not depend on Print or DoNotShow. It runs after printing, after
            ' showing, or after a hidden viewer was prepared.
            If Export Then
                ' exportOpts is taken from the chosen report below, and Export is later called on
                ' that same report. Both chains must pick the same object for a format.
                Dim exportOpts As CrystalDecisions.Shared.ExportOptions
                Dim DiskOpts As New CrystalDecisions.Shared.DiskFileDestinationOptions
                Dim RtfOpts As New CrystalDecisions.Shared.PdfRtfWordFormatOptions

                ' The patient-report folder is created if missing, but only on this export path.
                If Not System.IO.Directory.Exists("D:\Belnelor\ERPReports\PatientReports\") Then
                    System.IO.Directory.CreateDirectory("D:\Belnelor\ERPReports\PatientReports\")
                End If
                ' The PDF name joins the track number and the looked-up report name with a hyphen.
                ' Track T100 with report name Lipid Profile gives T100-Lipid Profile.pdf. This
                ' differs from the PNG above, which uses the report code and an underscore.
                DiskOpts.DiskFileName = "D:\Belnelor\ERPReports\PatientReports\" & TrackNumber & "-" & ReportName & ".pdf"
                If DefaultReportFormat = "Basic Format 2" Then
                    ' The selection order here repeats the binding chain, so a format text reaches
                    ' the same report object in both places.
                    exportOpts = oRptBasicFormat2.ExportOptions
                ElseIf DefaultReportFormat = "Without Border" Then
                    exportOpts = oRptWithoutBorder.ExportOptions
                ElseIf DefaultReportFormat = "CBC With Image" Then
                    exportOpts = oRptCBCWithImage.ExportOptions
                ElseIf DefaultReportFormat = "CBC With Image 2" Then
                    exportOpts = oRptCBCWithImage2.ExportOptions
                ElseIf DefaultReportFormat = "Without Border 2" Then
                    exportOpts = oRptWithoutBorder2.ExportOptions
                ElseIf DefaultReportFormat = "Urine Format 1" Then
                    exportOpts = oRptUrineFormat1.ExportOptions
                ElseIf DefaultReportFormat = "Urine Format 2" Then
                    exportOpts = oRptUrineFormat2.ExportOptions
                ElseIf DefaultReportFormat = "Urine Profile 1" Then
                    exportOpts = oRptUrineProfile1.ExportOptions
                ElseIf DefaultReportFormat = "Urine Profile 2" Then
                    exportOpts = oRptUrineProfile2.ExportOptions
                ElseIf DefaultReportFormat = "Hematology" Then
                    exportOpts = oRptHematology.ExportOptions
                ElseIf DefaultReportFormat = "Hematology Format 2" Then
                    exportOpts = oRptHematologyFormat2.ExportOptions
                ElseIf DefaultReportFormat = "Hemoglobin" Then
                    exportOpts = oRptHemoglobin.ExportOptions
                ElseIf DefaultReportFormat = "Hormone" Then
                    exportOpts = oRptHormone.ExportOptions
                ElseIf DefaultReportFormat = "Biochemistry Format 1" Then
                    exportOpts = oRptBiochemistryFormat1.ExportOptions
                ElseIf DefaultReportFormat = "Biochemistry Format 2" Then
                    exportOpts = oRptBiochemistryFormat2.ExportOptions
                ElseIf DefaultReportFormat = "Biochemistry Format 3" Then
                    exportOpts = oRptBiochemistryFormat3.ExportOptions
                ElseIf DefaultReportFormat = "Urine Profile 3" Then
                    exportOpts = oRptUrineProfile3.ExportOptions
                ElseIf DefaultReportFormat = "Histopathology Format 1" Then
                    exportOpts = oRptHistopathologyFormat1.ExportOptions
                ElseIf DefaultReportFormat = "Cytology Format 1" Then
                    exportOpts = oRptCytologyFormat1.ExportOptions
                ElseIf DefaultReportFormat = "Basic Format 3" Then
                    exportOpts = oRptBasicFormat3.ExportOptions
                ElseIf DefaultReportFormat = "Biochemistry Format 4" Then
                    exportOpts = oRptBiochemistry4.ExportOptions
                ElseIf DefaultReportFormat = "Biochemistry Format 5" Then
                    exportOpts = oRptBiochemistry5.ExportOptions
                ElseIf DefaultReportFormat = "Biochemistry Format 6" Then
                    exportOpts = oRptBiochemistry6.ExportOptions
                ElseIf DefaultReportFormat = "CBC With Image 3" Then
                    exportOpts = oRptCBCWithImage3.ExportOptions
                ElseIf DefaultReportFormat = "Hemoglobin 2" Then
                    exportOpts = oRptHemoglobin2.ExportOptions
                ElseIf DefaultReportFormat = "Hormone 2" Then
                    exportOpts = oRptHormone2.ExportOptions
                ElseIf DefaultReportFormat = "Urine Profile 4" Then
                    exportOpts = oRptUrineProfile4.ExportOptions
                ElseIf DefaultReportFormat = "Without Border 3" Then
                    exportOpts = oRptWithoutBorder3.ExportOptions
                ElseIf DefaultReportFormat = "Without Border 4" Then
                    exportOpts = oRptWithoutBorder4.ExportOptions
                ElseIf DefaultReportFormat = "Microbiology Format 1" Then
                    exportOpts = oRptMicrobiologyFormat1.ExportOptions
                ElseIf DefaultReportFormat = "Microbiology Format 2" Then
                    exportOpts = oRptMicrobiologyFormat2.ExportOptions
                ElseIf DefaultReportFormat = "Microbiology Format 3" Then
                    exportOpts = oRptMicrobiologyFormat3.ExportOptions
                ElseIf DefaultReportFormat = "Microbiology Format 4" Then
                    exportOpts = oRptMicrobiologyFormat4.ExportOptions
                ElseIf DefaultReportFormat = "Microbiology Format 5" Then
                    exportOpts = oRptMicrobiologyFormat5.ExportOptions
                ElseIf DefaultReportFormat = "Microbiology Format 6" Then
                    exportOpts = oRptMicrobiologyFormat6.ExportOptions
                Else
                    ' Fallback export options, from the oRpt report bound in the final Else above.
                    exportOpts = oRpt.ExportOptions
                End If
                ' The export is set to go to a file on disk, in PDF format, using the path set in
                ' DiskOpts. The format options object is newly created and left at its defaults.
                With exportOpts
                    .ExportDestinationType = ExportDestinationType.DiskFile
                    .ExportFormatType = ExportFormatType.PortableDocFormat
                    .DestinationOptions = DiskOpts
                    .FormatOptions = RtfOpts
                End With
                If DefaultReportFormat = "Basic Format 2" Then
                    ' Export writes the selected report's current data and parameters to the file
                    ' named above.
                    oRptBasicFormat2.Export()
                ElseIf DefaultReportFormat = "Without Border" Then
                    oRptWithoutBorder.Export()
                ElseIf DefaultReportFormat = "CBC With Image" Then
                    oRptCBCWithImage.Export()
                ElseIf DefaultReportFormat = "CBC With Image 2" Then
                    oRptCBCWithImage2.Export()
                ElseIf DefaultReportFormat = "Without Border 2" Then
                    oRptWithoutBorder2.Export()
                ElseIf DefaultReportFormat = "Urine Format 1" Then
                    oRptUrineFormat1.Export()
                ElseIf DefaultReportFormat = "Urine Format 2" Then
                    oRptUrineFormat2.Export()
                ElseIf DefaultReportFormat = "Urine Profile 1" Then
                    oRptUrineProfile1.Export()
                ElseIf DefaultReportFormat = "Urine Profile 2" Then
                    oRptUrineProfile2.Export()
                ElseIf DefaultReportFormat = "Hematology" Then
                    oRptHematology.Export()
                ElseIf DefaultReportFormat = "Hematology Format 2" Then
                    oRptHematologyFormat2.Export()
                ElseIf DefaultReportFormat = "Hemoglobin" Then
                    oRptHemoglobin.Export()
                ElseIf DefaultReportFormat = "Hormone" Then
                    oRptHormone.Export()
                ElseIf DefaultReportFormat = "Biochemistry Format 1" Then
                    oRptBiochemistryFormat1.Export()
                ElseIf DefaultReportFormat = "Biochemistry Format 2" Then
                    oRptBiochemistryFormat2.Export()
                ElseIf DefaultReportFormat = "Biochemistry Format 3" Then
                    oRptBiochemistryFormat3.Export()
                ElseIf DefaultReportFormat = "Urine Profile 3" Then
                    oRptUrineProfile3.Export()
                ElseIf DefaultReportFormat = "Histopathology Format 1" Then
                    oRptHistopathologyFormat1.Export()
                ElseIf DefaultReportFormat = "Cytology Format 1" Then
                    oRptCytologyFormat1.Export()
                ElseIf DefaultReportFormat = "Basic Format 3" Then
                    oRptBasicFormat3.Export()
                ElseIf DefaultReportFormat = "Biochemistry Format 4" Then
                    oRptBiochemistry4.Export()
                ElseIf DefaultReportFormat = "Biochemistry Format 5" Then
                    oRptBiochemistry5.Export()
                ElseIf DefaultReportFormat = "Biochemistry Format 6" Then
                    oRptBiochemistry6.Export()
                ElseIf DefaultReportFormat = "CBC With Image 3" Then
                    oRptCBCWithImage3.Export()
                ElseIf DefaultReportFormat = "Hemoglobin 2" Then
                    oRptHemoglobin2.Export()
                ElseIf DefaultReportFormat = "Hormone 2" Then
                    oRptHormone2.Export()
                ElseIf DefaultReportFormat = "Urine Profile 4" Then
                    oRptUrineProfile4.Export()
                ElseIf DefaultReportFormat = "Without Border 3" Then
                    oRptWithoutBorder3.Export()
                ElseIf DefaultReportFormat = "Without Border 4" Then
                    oRptWithoutBorder4.Export()
                ElseIf DefaultReportFormat = "Microbiology Format 1" Then
                    oRptMicrobiologyFormat1.Export()
                ElseIf DefaultReportFormat = "Microbiology Format 2" Then
                    oRptMicrobiologyFormat2.Export()
                ElseIf DefaultReportFormat = "Microbiology Format 3" Then
                    oRptMicrobiologyFormat3.Export()
                ElseIf DefaultReportFormat = "Microbiology Format 4" Then
                    oRptMicrobiologyFormat4.Export()
                ElseIf DefaultReportFormat = "Microbiology Format 5" Then
                    oRptMicrobiologyFormat5.Export()
                ElseIf DefaultReportFormat = "Microbiology Format 6" Then
                    oRptMicrobiologyFormat6.Export()
                Else
                    ' Fallback export of oRpt, paired with its binding and export options.
                    oRpt.Export()
                End If
            End If
            ' Only GeneratedReports is cleared here. The culture and image tables keep their rows
            ' until the next call clears them before filling.
            dsTestReportGenerate.Tables("GeneratedReports").Clear()
            dt = Nothing
        Catch ex As Exception
            ' Any failure in any step lands here. The shared connection is closed, the cursor is
            ' restored and the message is shown. Rows already changed stay in the dataset until
            ' the next call clears the tables. Because the adapter opens a closed connection
            ' itself during Fill, later fills still work.
            Conn.Close()
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try

    End Sub
End Class
