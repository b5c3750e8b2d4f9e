' Builds and outputs a pathology report for the sample ID typed on this form. ShowPathologyReport
' fills three tables of the shared DataSet ds through the form-level da, cmd, Conn and SqlText
' fields: report rows, culture rows and image rows. The image rows can be drawn by ShowChart or
' ShowAreaChart into Chart1, and each drawing is saved as PNG bytes straight after the call. The
' chosen format text then selects one preloaded report object, which is bound to those tables,
' printed or shown in a viewer, and exported as a PDF file. The chart methods only redraw Chart1,
' so each capture must follow its drawing call.
Imports System.Data.OleDb

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO
Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class PMS_TestReportGenerateAnyID
    Inherits Form

    ''' <summary>
    ''' The steps run in a fixed order. It fills the report table and stops if it is empty, adds
    ''' barcodes and the logo to the rows, then fills the culture and image tables. Next it binds
    ''' and sets parameters on the report picked by ComboBoxReportFormat, prints or views it, and
    ''' exports it to PDF. Any exception lands in the catch at the end, which shows the message and
    ''' leaves in place whatever was already bound or shown. The ReportCode argument feeds only the
    ''' culture query.
    ''' </summary>
    Private Sub ShowPathologyReport(TrackNumber As String, ReportCode As String)
        Try

            ' The wait cursor is reset on each exit path: the no-record exit, just before the PDF
            ' export, and the catch.
            Me.Cursor = Cursors.WaitCursor

            ' The stored procedure gets three quoted values: the sample ID, a report code looked
            ' up from TestReports by the selected report name, and the sample date. Single quotes
            ' are doubled, so a name such as Crohn's Panel stays inside its literal as Crohn''s
            ' Panel. The & operator turns the date into text, and for a midnight value that is
            ' only the date in the current culture's short format, so the procedure receives a
            ' culture-dependent date string.
            SqlText = "exec spPathologyReportAnyID '" & Replace(TextBoxSampleID.Text, "'", "''") & "' , '" & RegisterMicrosoftVisualStudio.GetSingleData("TestReports", "Code", "select Code from TestReports where Name='" & Replace(ComboBoxReportName.Text, "'", "''") & "'") & "','" & DateTimePickerSampleDate.Value.Date & "'"


            ' cmd and da are form-level fields reused by every query in this file, so each query
            ' sets SelectCommand before its Fill; a Fill without that assignment would rerun the
            ' previous query.
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' With constraints off, rows that break a key or nullability rule defined on a table
            ' in ds do not stop the fill.
            ds.EnforceConstraints = False

            ' Fill appends to an existing table, so clearing first keeps the previous sample's
            ' rows out of this report.
            If ds.Tables("GeneratedReports") IsNot Nothing Then ds.Tables("GeneratedReports").Clear()

            da.Fill(ds, "GeneratedReports")

            Dim dttable As DataTable

            ' dttable is the same table object that is later bound to the report, so the image
            ' bytes written into its rows below reach the report.
            dttable = ds.Tables("GeneratedReports")
            ' With no rows nothing is bound, printed or exported, and focus returns to the sample
            ' ID box so another value can be entered.
            If dttable.Rows.Count < 1 Then
                MessageBox.Show("No record found")
                Me.Cursor = Cursors.Default
                TextBoxSampleID.Focus()
                Exit Sub
            End If

            Dim TrackNumberImage As Byte()

            ' Both barcodes are drawn into the same PictureBox, so each image must become bytes
            ' before the next DrawBarCode replaces it; swapping these steps would store the
            ' patient barcode twice.
            RegisterMicrosoftVisualStudio.DrawBarCode(TextBoxSampleID.Text, PictureBoxTrackNumberBarcode, 1, 18)

            TrackNumberImage = RegisterMicrosoftVisualStudio.ConvertImagetoBytes(PictureBoxTrackNumberBarcode.Image)

            Dim PatientIDBarCode As Byte()

            ' The patient ID comes from the first row only, so every row is taken to share it; a
            ' DBNull there makes CStr throw and ends in the catch.
            RegisterMicrosoftVisualStudio.DrawBarCode(CStr(dttable.Rows(0)("PatientId")), PictureBoxTrackNumberBarcode, 1, 18)

            PatientIDBarCode = RegisterMicrosoftVisualStudio.ConvertImagetoBytes(PictureBoxTrackNumberBarcode.Image)

            Dim RowCount As Integer

            ' Every row receives the same three images, so the report can print them from any
            ' section or group. The three columns must already exist in the procedure's result,
            ' because assigning to a missing column throws. The logo is converted anew on each
            ' pass.
            For RowCount = 0 To dttable.Rows.Count - 1

                dttable.Rows(RowCount)("TrackNumberBarCode") = TrackNumberImage

                dttable.Rows(RowCount)("PatientIDBarCode") = PatientIDBarCode

                dttable.Rows(RowCount)("COMPANY_LOGO") = RegisterMicrosoftVisualStudio.ConvertImagetoBytes(RegisterMicrosoftVisualStudio.CompanyLogo)

            Next

            ' Dropping the local references does not free the arrays, which the rows still hold.
            TrackNumberImage = Nothing
            PatientIDBarCode = Nothing

            ' The culture subreport data comes from a second procedure keyed by the sample ID and
            ' the ReportCode argument, escaped the same way as above.
            SqlText = "exec spPatientCultureReport '" & Replace(TextBoxSampleID.Text, "'", "''") & "','" & Replace(ReportCode, "'", "''") & "'"


            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False

            If ds.Tables("GeneratedCultureReports") IsNot Nothing Then ds.Tables("GeneratedCultureReports").Clear()

            da.Fill(ds, "GeneratedCultureReports")

            Dim RptNumber As Integer
            ' Both branches fill TrackTestImages with the same four columns (TrackNumber,
            ' ImageName, TrackImages, ImageDescription), so subreports 1 and 2 bind to one shape
            ' whichever branch runs.
            If CheckBoxChart.Checked = True Then

                ' The list holds each distinct test whose ChartValue is longer than 10 characters,
                ' plus at most one row whose value is shorter than 10; a value of exactly 10
                ' characters matches neither. Example: test A with a 40-character value and test B
                ' with a 6-character value give rows A and B, sorted by name descending, so B
                ' comes first. UNION also drops duplicate rows. TrackImages is a null binary
                ' placeholder that the loop below fills with PNG bytes.
                SqlText = "select Distinct SampleID as TrackNumber, TestName as ImageName, cast(null as varbinary(max)) as TrackImages, '' as ImageDescription from DataImportDataChart where SampleID='" & Replace(TextBoxSampleID.Text, "'", "''") & "' and len(ChartValue)>10 UNION select top 1 SampleID as TrackNumber, TestName as ImageName, cast(null as varbinary(max)) as TrackImages, '' as ImageDescription from DataImportDataChart Where SampleID='" & Replace(TextBoxSampleID.Text, "'", "''") & "' and len(ChartValue)<10 Order by TestName Desc"

                cmd = New OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd

                ' This table is filled by either branch, and Fill appends, so it is cleared here
                ' just as it is before the non-chart fill.
                If ds.Tables("TrackTestImages") IsNot Nothing Then ds.Tables("TrackTestImages").Clear()

                da.Fill(ds, "TrackTestImages")

                ' The chart is enlarged only while the images are saved, so the PNGs are bigger
                ' than the on-screen control; a 300 by 200 chart is captured at 570 by 340.
                Chart1.Height = Chart1.Height + 140
                Chart1.Width = Chart1.Width + 270
                Try

                ' When the image combo shows "#PeakArea", only the first listed row gets a peak
                ' area chart and the loop stops, so the other rows keep a null TrackImages.
                ' Otherwise each row's test is drawn with ShowChart and captured. Both chart
                ' methods catch their own errors and return normally, so after a failure the loop
                ' still saves whatever Chart1 holds. The same happens when ImageName is empty and
                ' the method returns at once.
                For RptNumber = 0 To ds.Tables("TrackTestImages").Rows.Count - 1
                    Dim ImageStream As MemoryStream
                    If ComboBoxTrackTestImages.Text = "#PeakArea" Then
                        ShowAreaChart(TextBoxSampleID.Text, ds.Tables("TrackTestImages").Rows(RptNumber)("ImageName"))
                        ImageStream = New MemoryStream()
                        ' SaveImage writes the current chart as PNG into a fresh stream, and
                        ' ToArray copies those bytes into the row.
                        Chart1.SaveImage(ImageStream, System.Drawing.Imaging.ImageFormat.Png)
                        ds.Tables("TrackTestImages").Rows(RptNumber)("TrackImages") = ImageStream.ToArray()
                        Exit For
                    End If
                    ShowChart(TextBoxSampleID.Text, ds.Tables("TrackTestImages").Rows(RptNumber)("ImageName"))
                    ImageStream = New MemoryStream()
                    Chart1.SaveImage(ImageStream, System.Drawing.Imaging.ImageFormat.Png)
                    ds.Tables("TrackTestImages").Rows(RptNumber)("TrackImages") = ImageStream.ToArray()

                Next
                Finally
                ' This undoes the enlargement above once the loop ends, even when it fails.
                Chart1.Height = Chart1.Height - 140
                Chart1.Width = Chart1.Width - 270
                End Try


            Else
                ' When charts are off, the Dose1 flag of the first report row picks between images
                ' stored for this sample and the set stored under the fixed track number '0000'
                ' for the same report name. A DBNull in Dose1 makes CBool throw and ends in the
                ' catch.
                If CBool(ds.Tables("GeneratedReports").Rows(0).Item("Dose1")) Then
                    SqlText = "select TrackNumber, ImageName, TrackImage as TrackImages, ImageDescription from TrackImages where TrackNumber='" & Replace(TextBoxSampleID.Text, "'", "''") & "' and ReportName='" & Replace(ComboBoxReportName.Text, "'", "''") & "'"

                Else
                    ' Every sample whose Dose1 is false gets these same '0000' rows, so those
                    ' images are shared by all such reports of this name.
                    SqlText = "select TrackNumber, ImageName, TrackImage as TrackImages, ImageDescription from TrackImages where TrackNumber='0000' and ReportName='" & Replace(ComboBoxReportName.Text, "'", "''") & "'"

                End If


                cmd = New OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd

                If ds.Tables("TrackTestImages") IsNot Nothing Then ds.Tables("TrackTestImages").Clear()

                da.Fill(ds, "TrackTestImages")

            End If


            ' The format text is read once and then matched, with identical strings, in four
            ' separate If chains: binding, printing or viewing, export options, and export. A new
            ' format must be added to all four in the same way. Any text not listed, including an
            ' empty one, falls through to oRpt in each chain.
            Dim ReportFormat = ComboBoxReportFormat.Text
            Dim Pad = CheckBoxPad.Checked

            ' Each branch binds the same way. The main report takes GeneratedReports, subreport 0
            ' takes the culture rows, and subreports 1 and 2 both take TrackTestImages. Subreports
            ' are addressed by position, so every report object must have at least three
            ' subreports in this order.
            If ReportFormat = "Basic Format 2" Then

                oRptBasicFormat2.SetDataSource(ds.Tables("GeneratedReports"))

                oRptBasicFormat2.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))

                oRptBasicFormat2.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))

                oRptBasicFormat2.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))

                ' Parameter 0 joins the appointment date's default text with the time picker's
                ' long time text and parses the result back with CDate, both under the current
                ' culture. Example: 5 March 2024 and 14:30:00 become one value, 5 March 2024 at
                ' 14:30:00.
                oRptBasicFormat2.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                ' Pad carries the checkbox state read above, and UserName comes from the shared
                ' RegisterMicrosoftVisualStudio class.
                oRptBasicFormat2.SetParameterValue("Pad", Pad)

                oRptBasicFormat2.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)


            ElseIf ReportFormat = "Without Border" Then

                oRptWithoutBorder.SetDataSource(ds.Tables("GeneratedReports"))

                oRptWithoutBorder.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))

                oRptWithoutBorder.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))

                oRptWithoutBorder.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))

                oRptWithoutBorder.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                oRptWithoutBorder.SetParameterValue("Pad", Pad)

                oRptWithoutBorder.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)


            ElseIf ReportFormat = "CBC With Image" Then

                oRptCBCWithImage.SetDataSource(ds.Tables("GeneratedReports"))

                oRptCBCWithImage.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))

                oRptCBCWithImage.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))

                oRptCBCWithImage.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))

                oRptCBCWithImage.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                oRptCBCWithImage.SetParameterValue("Pad", Pad)

                oRptCBCWithImage.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)

            ElseIf ReportFormat = "CBC With Image 2" Then

                oRptCBCWithImage2.SetDataSource(ds.Tables("GeneratedReports"))

                oRptCBCWithImage2.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))

                oRptCBCWithImage2.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))

                oRptCBCWithImage2.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))

                oRptCBCWithImage2.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                oRptCBCWithImage2.SetParameterValue("Pad", Pad)

                oRptCBCWithImage2.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)

            ElseIf ReportFormat = "Without Border 2" Then

                oRptWithoutBorder2.SetDataSource(ds.Tables("GeneratedReports"))

                oRptWithoutBorder2.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))

                oRptWithoutBorder2.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))

                oRptWithoutBorder2.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))

                oRptWithoutBorder2.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                oRptWithoutBorder2.SetParameterValue("Pad", Pad)

                oRptWithoutBorder2.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)


            ElseIf ReportFormat = "Urine Format 1" Then

                oRptUrineFormat1.SetDataSource(ds.Tables("GeneratedReports"))

                oRptUrineFormat1.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))

                oRptUrineFormat1.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))

                oRptUrineFormat1.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))

                oRptUrineFormat1.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                oRptUrineFormat1.SetParameterValue("Pad", Pad)

                oRptUrineFormat1.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)

            ElseIf ReportFormat = "Urine Format 2" Then

                oRptUrineFormat2.SetDataSource(ds.Tables("GeneratedReports"))

                oRptUrineFormat2.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))

                oRptUrineFormat2.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))

                oRptUrineFormat2.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))

                oRptUrineFormat2.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                oRptUrineFormat2.SetParameterValue("Pad", Pad)

                oRptUrineFormat2.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)

            ElseIf ReportFormat = "Urine Profile 1" Then

                oRptUrineProfile1.SetDataSource(ds.Tables("GeneratedReports"))

                oRptUrineProfile1.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))

                oRptUrineProfile1.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))

                oRptUrineProfile1.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))

                oRptUrineProfile1.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                oRptUrineProfile1.SetParameterValue("Pad", Pad)
                oRptUrineProfile1.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)

            ElseIf ReportFormat = "Urine Profile 2" Then

                oRptUrineProfile2.SetDataSource(ds.Tables("GeneratedReports"))

                oRptUrineProfile2.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))

                oRptUrineProfile2.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))

                oRptUrineProfile2.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))

                oRptUrineProfile2.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                oRptUrineProfile2.SetParameterValue("Pad", Pad)
                oRptUrineProfile2.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)

            ElseIf ReportFormat = "Hematology" Then

                oRptHematology.SetDataSource(ds.Tables("GeneratedReports"))

                oRptHematology.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))

                oRptHematology.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))

                oRptHematology.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))

                oRptHematology.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                oRptHematology.SetParameterValue("Pad", Pad)
                oRptHematology.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)

            ElseIf ReportFormat = "Hematology Format 2" Then

                oRptHematologyFormat2.SetDataSource(ds.Tables("GeneratedReports"))

                oRptHematologyFormat2.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))

                oRptHematologyFormat2.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))

                oRptHematologyFormat2.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))

                oRptHematologyFormat2.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                oRptHematologyFormat2.SetParameterValue("Pad", Pad)

                oRptHematologyFormat2.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)

            ElseIf ReportFormat = "Hemoglobin" Then

                oRptHemoglobin.SetDataSource(ds.Tables("GeneratedReports"))

                oRptHemoglobin.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))

                oRptHemoglobin.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))

                oRptHemoglobin.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))

                oRptHemoglobin.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                oRptHemoglobin.SetParameterValue("Pad", Pad)
                oRptHemoglobin.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)


            ElseIf ReportFormat = "Hormone" Then

                oRptHormone.SetDataSource(ds.Tables("GeneratedReports"))

                oRptHormone.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))

                oRptHormone.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))

                oRptHormone.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))

                oRptHormone.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                oRptHormone.SetParameterValue("Pad", Pad)
                oRptHormone.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)

            ElseIf ReportFormat = "Biochemistry Format 1" Then

                oRptBiochemistryFormat1.SetDataSource(ds.Tables("GeneratedReports"))

                oRptBiochemistryFormat1.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))

                oRptBiochemistryFormat1.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))

                oRptBiochemistryFormat1.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))

                oRptBiochemistryFormat1.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                oRptBiochemistryFormat1.SetParameterValue("Pad", Pad)
                oRptBiochemistryFormat1.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)

            ElseIf ReportFormat = "Biochemistry Format 2" Then

                oRptBiochemistryFormat2.SetDataSource(ds.Tables("GeneratedReports"))

                oRptBiochemistryFormat2.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))

                oRptBiochemistryFormat2.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))

                oRptBiochemistryFormat2.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))

                oRptBiochemistryFormat2.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                oRptBiochemistryFormat2.SetParameterValue("Pad", Pad)
                oRptBiochemistryFormat2.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)

            ElseIf ReportFormat = "Biochemistry Format 3" Then

                oRptBiochemistryFormat3.SetDataSource(ds.Tables("GeneratedReports"))

                oRptBiochemistryFormat3.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))

                oRptBiochemistryFormat3.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))

                oRptBiochemistryFormat3.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))

                oRptBiochemistryFormat3.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                oRptBiochemistryFormat3.SetParameterValue("Pad", Pad)
                oRptBiochemistryFormat3.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)

            ElseIf ReportFormat = "Urine Profile 3" Then

                oRptUrineProfile3.SetDataSource(ds.Tables("GeneratedReports"))

                oRptUrineProfile3.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))
                oRptUrineProfile3.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))
                oRptUrineProfile3.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))
                oRptUrineProfile3.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                oRptUrineProfile3.SetParameterValue("Pad", Pad)
                oRptUrineProfile3.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)

            ElseIf ReportFormat = "Basic Format 3" Then

                oRptBasicFormat3.SetDataSource(ds.Tables("GeneratedReports"))

                oRptBasicFormat3.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))

                oRptBasicFormat3.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))
                oRptBasicFormat3.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))

                oRptBasicFormat3.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                oRptBasicFormat3.SetParameterValue("Pad", Pad)
                oRptBasicFormat3.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)

            ElseIf ReportFormat = "Biochemistry Format 4" Then

                oRptBiochemistry4.SetDataSource(ds.Tables("GeneratedReports"))

                oRptBiochemistry4.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))

                oRptBiochemistry4.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))
                oRptBiochemistry4.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))

                oRptBiochemistry4.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                oRptBiochemistry4.SetParameterValue("Pad", Pad)
                oRptBiochemistry4.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)
            ElseIf ReportFormat = "Biochemistry Format 5" Then

                oRptBiochemistry5.SetDataSource(ds.Tables("GeneratedReports"))

                oRptBiochemistry5.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))

                oRptBiochemistry5.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))
                oRptBiochemistry5.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))

                oRptBiochemistry5.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                oRptBiochemistry5.SetParameterValue("Pad", Pad)
                oRptBiochemistry5.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)

            ElseIf ReportFormat = "Biochemistry Format 6" Then

                oRptBiochemistry6.SetDataSource(ds.Tables("GeneratedReports"))

                oRptBiochemistry6.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))

                oRptBiochemistry6.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))
                oRptBiochemistry6.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))

                oRptBiochemistry6.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                oRptBiochemistry6.SetParameterValue("Pad", Pad)
                oRptBiochemistry6.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)

            ElseIf ReportFormat = "CBC With Image 3" Then

                oRptCBCWithImage3.SetDataSource(ds.Tables("GeneratedReports"))

                oRptCBCWithImage3.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))

                oRptCBCWithImage3.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))

                oRptCBCWithImage3.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))

                oRptCBCWithImage3.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                oRptCBCWithImage3.SetParameterValue("Pad", Pad)

                oRptCBCWithImage3.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)

            ElseIf ReportFormat = "Hemoglobin 2" Then

                oRptHemoglobin2.SetDataSource(ds.Tables("GeneratedReports"))

                oRptHemoglobin2.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))

                oRptHemoglobin2.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))

                oRptHemoglobin2.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))

                oRptHemoglobin2.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                oRptHemoglobin2.SetParameterValue("Pad", Pad)
                oRptHemoglobin2.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)

            ElseIf ReportFormat = "Hormone 2" Then

                oRptHormone2.SetDataSource(ds.Tables("GeneratedReports"))

                oRptHormone2.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))

                oRptHormone2.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))

                oRptHormone2.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))

                oRptHormone2.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                oRptHormone2.SetParameterValue("Pad", Pad)
                oRptHormone2.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)
            ElseIf ReportFormat = "Urine Profile 4" Then

                oRptUrineProfile4.SetDataSource(ds.Tables("GeneratedReports"))

                oRptUrineProfile4.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))
                oRptUrineProfile4.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))
                oRptUrineProfile4.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))
                oRptUrineProfile4.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                oRptUrineProfile4.SetParameterValue("Pad", Pad)
                oRptUrineProfile4.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)

            ElseIf ReportFormat = "Without Border 3" Then

                oRptWithoutBorder3.SetDataSource(ds.Tables("GeneratedReports"))

                oRptWithoutBorder3.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))

                oRptWithoutBorder3.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))

                oRptWithoutBorder3.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))

                oRptWithoutBorder3.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                oRptWithoutBorder3.SetParameterValue("Pad", Pad)

                oRptWithoutBorder3.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)
            ElseIf ReportFormat = "Without Border 4" Then

                oRptWithoutBorder4.SetDataSource(ds.Tables("GeneratedReports"))

                oRptWithoutBorder4.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))

                oRptWithoutBorder4.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))

                oRptWithoutBorder4.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))

                oRptWithoutBorder4.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                oRptWithoutBorder4.SetParameterValue("Pad", Pad)

                oRptWithoutBorder4.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)
            Else
                oRpt.SetDataSource(ds.Tables("GeneratedReports"))

                oRpt.Subreports(0).SetDataSource(ds.Tables("GeneratedCultureReports"))

                oRpt.Subreports(1).SetDataSource(ds.Tables("TrackTestImages"))

                oRpt.Subreports(2).SetDataSource(ds.Tables("TrackTestImages"))

                oRpt.SetParameterValue(0, CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString))

                oRpt.SetParameterValue("Pad", Pad)

                oRpt.SetParameterValue("UserName", RegisterMicrosoftVisualStudio.UserName)

            End If

            ' Printing and viewing exclude each other, but the PDF export below runs in both
            ' cases.
            If CheckBoxReportPrint.Checked = True Then

                ' Each format here must name the same report object that the binding chain filled
                ' for that text; pointing a format at another object would print a report without
                ' this sample's data.
                If ReportFormat = "Basic Format 2" Then

                    ReportByRegularPrinter(oRptBasicFormat2, 1)

                ElseIf ReportFormat = "Without Border" Then

                    ReportByRegularPrinter(oRptWithoutBorder, 1)
                ElseIf ReportFormat = "CBC With Image" Then

                    ReportByRegularPrinter(oRptCBCWithImage, 1)
                ElseIf ReportFormat = "CBC With Image 2" Then

                    ReportByRegularPrinter(oRptCBCWithImage2, 1)
                ElseIf ReportFormat = "Without Border 2" Then

                    ReportByRegularPrinter(oRptWithoutBorder2, 1)
                ElseIf ReportFormat = "Urine Format 1" Then

                    ReportByRegularPrinter(oRptUrineFormat1, 1)
                ElseIf ReportFormat = "Urine Format 2" Then

                    ReportByRegularPrinter(oRptUrineFormat2, 1)
                ElseIf ReportFormat = "Urine Profile 1" Then

                    ReportByRegularPrinter(oRptUrineProfile1, 1)
                ElseIf ReportFormat = "Urine Profile 2" Then

                    ReportByRegularPrinter(oRptUrineProfile2, 1)
                ElseIf ReportFormat = "Hematology" Then

                    ReportByRegularPrinter(oRptHematology, 1)
                ElseIf ReportFormat = "Hematology Format 2" Then

                    ReportByRegularPrinter(oRptHematologyFormat2, 1)

                ElseIf ReportFormat = "Hemoglobin" Then

                    ReportByRegularPrinter(oRptHemoglobin, 1)
                ElseIf ReportFormat = "Hormone" Then

                    ReportByRegularPrinter(oRptHormone, 1)
                ElseIf ReportFormat = "Biochemistry Format 1" Then

                    ReportByRegularPrinter(oRptBiochemistryFormat1, 1)
                ElseIf ReportFormat = "Biochemistry Format 2" Then

                    ReportByRegularPrinter(oRptBiochemistryFormat2, 1)
                ElseIf ReportFormat = "Biochemistry Format 3" Then

                    ReportByRegularPrinter(oRptBiochemistryFormat3, 1)
                ElseIf ReportFormat = "Urine Profile 3" Then

                    ReportByRegularPrinter(oRptUrineProfile3, 1)
                ElseIf ReportFormat = "Basic Format 3" Then

                    ReportByRegularPrinter(oRptBasicFormat3, 1)
                ElseIf ReportFormat = "Biochemistry Format 4" Then

                    ReportByRegularPrinter(oRptBiochemistry4, 1)
                ElseIf ReportFormat = "Biochemistry Format 5" Then

                    ReportByRegularPrinter(oRptBiochemistry5, 1)
                ElseIf ReportFormat = "Biochemistry Format 6" Then

                    ReportByRegularPrinter(oRptBiochemistry6, 1)
                ElseIf ReportFormat = "CBC With Image 3" Then

                    ReportByRegularPrinter(oRptCBCWithImage3, 1)
                ElseIf ReportFormat = "Hemoglobin 2" Then

                    ReportByRegularPrinter(oRptHemoglobin2, 1)
                ElseIf ReportFormat = "Hormone 2" Then

                    ReportByRegularPrinter(oRptHormone2, 1)
                ElseIf ReportFormat = "Urine Profile 4" Then

                    ReportByRegularPrinter(oRptUrineProfile4, 1)
                ElseIf ReportFormat = "Without Border 3" Then

                    ReportByRegularPrinter(oRptWithoutBorder3, 1)
                ElseIf ReportFormat = "Without Border 4" Then

                    ReportByRegularPrinter(oRptWithoutBorder4, 1)
                Else
                    ReportByRegularPrinter(oRpt, 1)

                End If
            Else

                ' A new viewer form is created on each call, so several reports can be open at
                ' once. Each one opens maximized as a child of this form's MDI parent.
                Dim obj As New Report


                If ReportFormat = "Basic Format 2" Then

                    obj.CrystalReportViewer1.ReportSource = oRptBasicFormat2

                ElseIf ReportFormat = "Without Border" Then

                    obj.CrystalReportViewer1.ReportSource = oRptWithoutBorder

                ElseIf ReportFormat = "CBC With Image" Then

                    obj.CrystalReportViewer1.ReportSource = oRptCBCWithImage
                ElseIf ReportFormat = "CBC With Image 2" Then

                    obj.CrystalReportViewer1.ReportSource = oRptCBCWithImage2

                ElseIf ReportFormat = "Without Border 2" Then

                    obj.CrystalReportViewer1.ReportSource = oRptWithoutBorder2
                ElseIf ReportFormat = "Urine Format 1" Then

                    obj.CrystalReportViewer1.ReportSource = oRptUrineFormat1
                ElseIf ReportFormat = "Urine Format 2" Then

                    obj.CrystalReportViewer1.ReportSource = oRptUrineFormat2
                ElseIf ReportFormat = "Urine Profile 1" Then

                    obj.CrystalReportViewer1.ReportSource = oRptUrineProfile1
                ElseIf ReportFormat = "Urine Profile 2" Then

                    obj.CrystalReportViewer1.ReportSource = oRptUrineProfile2
                ElseIf ReportFormat = "Hematology" Then

                    obj.CrystalReportViewer1.ReportSource = oRptHematology
                ElseIf ReportFormat = "Hematology Format 2" Then

                    obj.CrystalReportViewer1.ReportSource = oRptHematologyFormat2

                ElseIf ReportFormat = "Hemoglobin" Then

                    obj.CrystalReportViewer1.ReportSource = oRptHemoglobin

                ElseIf ReportFormat = "Hormone" Then

                    obj.CrystalReportViewer1.ReportSource = oRptHormone
                ElseIf ReportFormat = "Biochemistry Format 1" Then

                    obj.CrystalReportViewer1.ReportSource = oRptBiochemistryFormat1
                ElseIf ReportFormat = "Biochemistry Format 2" Then

                    obj.CrystalReportViewer1.ReportSource = oRptBiochemistryFormat2
                ElseIf ReportFormat = "Biochemistry Format 3" Then

                    obj.CrystalReportViewer1.ReportSource = oRptBiochemistryFormat3
                ElseIf ReportFormat = "Urine Profile 3" Then

                    obj.CrystalReportViewer1.ReportSource = oRptUrineProfile3
                ElseIf ReportFormat = "Basic Format 3" Then

                    obj.CrystalReportViewer1.ReportSource = oRptBasicFormat3
                ElseIf ReportFormat = "Biochemistry Format 4" Then

                    obj.CrystalReportViewer1.ReportSource = oRptBiochemistry4
                ElseIf ReportFormat = "Biochemistry Format 5" Then

                    obj.CrystalReportViewer1.ReportSource = oRptBiochemistry5
                ElseIf ReportFormat = "Biochemistry Format 6" Then

                    obj.CrystalReportViewer1.ReportSource = oRptBiochemistry6
                ElseIf ReportFormat = "CBC With Image 3" Then

                    obj.CrystalReportViewer1.ReportSource = oRptCBCWithImage3
                ElseIf ReportFormat = "Hemoglobin 2" Then

                    obj.CrystalReportViewer1.ReportSource = oRptHemoglobin2
                ElseIf ReportFormat = "Hormone 2" Then

                    obj.CrystalReportViewer1.ReportSource = oRptHormone2
                ElseIf ReportFormat = "Urine Profile 4" Then

                    obj.CrystalReportViewer1.ReportSource = oRptUrineProfile4
                ElseIf ReportFormat = "Without Border 3" Then

                    obj.CrystalReportViewer1.ReportSource = oRptWithoutBorder3
                ElseIf ReportFormat = "Without Border 4" Then

                    obj.CrystalReportViewer1.ReportSource = oRptWithoutBorder4

                Else

                    obj.CrystalReportViewer1.ReportSource = oRpt
                End If


                ' The source is assigned before Refresh and Show, so the viewer opens on the
                ' report bound above.
                obj.CrystalReportViewer1.Refresh()


                obj.WindowState = FormWindowState.Maximized
                obj.MdiParent = Me.MdiParent
                obj.Show()
            End If


            ' The cursor returns to normal here, so the export below runs with the normal cursor.
            Me.Cursor = Cursors.Default

            ' Default PDF format options are used, and the disk destination gets its file name
            ' below.
            Dim DiskOpt As New DiskFileDestinationOptions()
            Dim formatType As New CrystalDecisions.Shared.PdfRtfWordFormatOptions()

            ' The folder is created when missing so the export does not fail on an absent path.
            If Not System.IO.Directory.Exists("D:\Belnelor\ERPReports\PatientReports\") Then
                System.IO.Directory.CreateDirectory("D:\Belnelor\ERPReports\PatientReports\")
            End If

            ' The file name joins the sample ID, the report name and the sample date, not the
            ' appointment date. Day and month are padded to two digits and the year follows, with
            ' no separators, so 5 March 2024 becomes 05032024.
            DiskOpt.DiskFileName = "D:\Belnelor\ERPReports\PatientReports\" & TextBoxSampleID.Text & "_" & ComboBoxReportName.Text & "_" & DateTimePickerSampleDate.Value.Day.ToString("00") & DateTimePickerSampleDate.Value.Month.ToString("00") & DateTimePickerSampleDate.Value.Year & ".pdf"

            ' The With block below configures the ExportOptions of the report picked here, so the
            ' export chain after it must call Export on that same object. The sample ID and report
            ' name enter the file name unchanged, so a character not allowed in a path, such as a
            ' colon or question mark, makes the export throw into the catch.
            Dim exportOpts As ExportOptions

            If ReportFormat = "Basic Format 2" Then

                exportOpts = oRptBasicFormat2.ExportOptions
            ElseIf ReportFormat = "Without Border" Then

                exportOpts = oRptWithoutBorder.ExportOptions
            ElseIf ReportFormat = "CBC With Image" Then

                exportOpts = oRptCBCWithImage.ExportOptions
            ElseIf ReportFormat = "CBC With Image 2" Then

                exportOpts = oRptCBCWithImage2.ExportOptions
            ElseIf ReportFormat = "Without Border 2" Then

                exportOpts = oRptWithoutBorder2.ExportOptions
            ElseIf ReportFormat = "Urine Format 1" Then

                exportOpts = oRptUrineFormat1.ExportOptions
            ElseIf ReportFormat = "Urine Format 2" Then

                exportOpts = oRptUrineFormat2.ExportOptions
            ElseIf ReportFormat = "Urine Profile 1" Then

                exportOpts = oRptUrineProfile1.ExportOptions
            ElseIf ReportFormat = "Urine Profile 2" Then

                exportOpts = oRptUrineProfile2.ExportOptions
            ElseIf ReportFormat = "Hematology" Then

                exportOpts = oRptHematology.ExportOptions
            ElseIf ReportFormat = "Hematology Format 2" Then

                exportOpts = oRptHematologyFormat2.ExportOptions

            ElseIf ReportFormat = "Hemoglobin" Then

                exportOpts = oRptHemoglobin.ExportOptions
            ElseIf ReportFormat = "Hormone" Then

                exportOpts = oRptHormone.ExportOptions
            ElseIf ReportFormat = "Biochemistry Format 1" Then

                exportOpts = oRptBiochemistryFormat1.ExportOptions
            ElseIf ReportFormat = "Biochemistry Format 2" Then

                exportOpts = oRptBiochemistryFormat2.ExportOptions
            ElseIf ReportFormat = "Biochemistry Format 3" Then

                exportOpts = oRptBiochemistryFormat3.ExportOptions
            ElseIf ReportFormat = "Urine Profile 3" Then

                exportOpts = oRptUrineProfile3.ExportOptions
            ElseIf ReportFormat = "Basic Format 3" Then

                exportOpts = oRptBasicFormat3.ExportOptions
            ElseIf ReportFormat = "Biochemistry Format 4" Then

                exportOpts = oRptBiochemistry4.ExportOptions
            ElseIf ReportFormat = "Biochemistry Format 5" Then

                exportOpts = oRptBiochemistry5.ExportOptions
            ElseIf ReportFormat = "Biochemistry Format 6" Then

                exportOpts = oRptBiochemistry6.ExportOptions
            ElseIf ReportFormat = "CBC With Image 3" Then

                exportOpts = oRptCBCWithImage3.ExportOptions
            ElseIf ReportFormat = "Hemoglobin 2" Then

                exportOpts = oRptHemoglobin2.ExportOptions
            ElseIf ReportFormat = "Hormone 2" Then

                exportOpts = oRptHormone2.ExportOptions
            ElseIf ReportFormat = "Urine Profile 4" Then

                exportOpts = oRptUrineProfile4.ExportOptions
            ElseIf ReportFormat = "Without Border 3" Then

                exportOpts = oRptWithoutBorder3.ExportOptions
            ElseIf ReportFormat = "Without Border 4" Then

                exportOpts = oRptWithoutBorder4.ExportOptions
            Else
                exportOpts = oRpt.ExportOptions

            End If

            With exportOpts
                ' The report goes to a disk file in PDF format, using the destination and format
                ' objects created above.
                .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.[PortableDocFormat]
                .DestinationOptions = DiskOpt
                .FormatOptions = formatType
            End With

            ' Export writes the file named above, for the same report object whose options were
            ' just set.
            If ReportFormat = "Basic Format 2" Then

                oRptBasicFormat2.Export()
            ElseIf ReportFormat = "Without Border" Then

                oRptWithoutBorder.Export()
            ElseIf ReportFormat = "CBC With Image" Then

                oRptCBCWithImage.Export()
            ElseIf ReportFormat = "CBC With Image 2" Then

                oRptCBCWithImage2.Export()
            ElseIf ReportFormat = "Without Border 2" Then

                oRptWithoutBorder2.Export()
            ElseIf ReportFormat = "Urine Format 1" Then

                oRptUrineFormat1.Export()
            ElseIf ReportFormat = "Urine Format 2" Then

                oRptUrineFormat2.Export()
            ElseIf ReportFormat = "Urine Profile 1" Then

                oRptUrineProfile1.Export()
            ElseIf ReportFormat = "Urine Profile 2" Then

                oRptUrineProfile2.Export()
            ElseIf ReportFormat = "Hematology" Then

                oRptHematology.Export()
            ElseIf ReportFormat = "Hematology Format 2" Then

                oRptHematologyFormat2.Export()
            ElseIf ReportFormat = "Hemoglobin" Then

                oRptHemoglobin.Export()
            ElseIf ReportFormat = "Hormone" Then

                oRptHormone.Export()
            ElseIf ReportFormat = "Biochemistry Format 1" Then

                oRptBiochemistryFormat1.Export()
            ElseIf ReportFormat = "Biochemistry Format 2" Then

                oRptBiochemistryFormat2.Export()
            ElseIf ReportFormat = "Biochemistry Format 3" Then

                oRptBiochemistryFormat3.Export()
            ElseIf ReportFormat = "Urine Profile 3" Then

                oRptUrineProfile3.Export()
            ElseIf ReportFormat = "Basic Format 3" Then

                oRptBasicFormat3.Export()
            ElseIf ReportFormat = "Biochemistry Format 4" Then

                oRptBiochemistry4.Export()
            ElseIf ReportFormat = "Biochemistry Format 5" Then

                oRptBiochemistry5.Export()
            ElseIf ReportFormat = "Biochemistry Format 6" Then

                oRptBiochemistry6.Export()
            ElseIf ReportFormat = "CBC With Image 3" Then

                oRptCBCWithImage3.Export()
            ElseIf ReportFormat = "Hemoglobin 2" Then

                oRptHemoglobin2.Export()
            ElseIf ReportFormat = "Hormone 2" Then

                oRptHormone2.Export()
            ElseIf ReportFormat = "Urine Profile 4" Then

                oRptUrineProfile4.Export()
            ElseIf ReportFormat = "Without Border 3" Then

                oRptWithoutBorder3.Export()
            ElseIf ReportFormat = "Without Border 4" Then

                oRptWithoutBorder4.Export()
            Else
                oRpt.Export()
            End If

            ' Only the report table is cleared here; the culture and image tables keep their rows
            ' until the next call clears them before filling.
            ds.Tables("GeneratedReports").Clear()

            dttable = Nothing
        Catch ex As Exception
            ' The catch closes the shared connection. Later fills still work because a DataAdapter
            ' opens a closed connection for the fill and closes it again.
            Conn.Close()
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Draws a peak area plot for one sample into Chart1. It resets the single series to a spline
    ''' with fixed axes: X from 0 to 6 in steps of 1, Y from 0 to 45 in steps of 7.5. It then
    ''' fetches time and area rows from spPatientAreaChart and turns each row into a narrow peak.
    ''' pTestName only names the series, and the data depends on the sample ID alone. An empty test
    ''' name returns before Chart1 is touched, so the caller captures the previous drawing, and
    ''' errors are shown in a message box rather than raised.
    ''' </summary>
    Private Sub ShowAreaChart(ByVal SampleID As String, ByVal pTestName As String)
        If pTestName = "" Then Exit Sub
        Try
            ' Clearing and re-adding the series drops points and settings left by either chart
            ' method, so the settings below start from defaults.
            Chart1.Series.Clear()
            Chart1.Series.Add(pTestName)
            Chart1.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Spline
            Chart1.Series(0).LegendText = "Time (min.)"
            ' X values are used as given rather than as point indexes, so peaks sit at their real
            ' times; a time above 6 falls beyond the fixed X range.
            Chart1.Series(0).IsXValueIndexed = False
            Chart1.Series(0).SmartLabelStyle.AllowOutsidePlotArea = CType(-1, DataVisualization.Charting.LabelOutsidePlotAreaStyle)
            Chart1.Series(0).SmartLabelStyle.CalloutLineColor = Color.Transparent
            Chart1.Series(0).SmartLabelStyle.CalloutStyle = DataVisualization.Charting.LabelCalloutStyle.None
            Chart1.Series(0).SmartLabelStyle.IsOverlappedHidden = False
            Chart1.Series(0).SmartLabelStyle.MaxMovingDistance = 40
            Chart1.Series(0).SmartLabelStyle.MovingDirection = DataVisualization.Charting.LabelAlignmentStyles.Top
            Chart1.ChartAreas(0).AxisX.IsStartedFromZero = True
            Chart1.ChartAreas(0).AxisX.Minimum = 0
            Chart1.ChartAreas(0).AxisX.Maximum = 6
            Chart1.ChartAreas(0).AxisX.Interval = 1
            Chart1.ChartAreas(0).AxisX.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Number
            Chart1.ChartAreas(0).AxisY.Minimum = 0
            Chart1.ChartAreas(0).AxisY.Maximum = 45
            Chart1.ChartAreas(0).AxisY.Interval = 7.5
            ' Grid lines are made transparent, so only the curve and its labels appear in the
            ' saved image.
            Chart1.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Transparent
            Chart1.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Transparent
            ' OleDb parameters are positional, so the ? takes the first parameter added and its
            ' name is ignored; the second procedure argument is the literal 1. A Nothing sample ID
            ' is sent as an empty string.
            SqlText = "exec spPatientAreaChart ?,1"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@SampleID", If(SampleID, ""))
            da.SelectCommand = cmd
            ' Fill appends, so clearing first keeps an earlier chart's rows out of this one.
            If ds.Tables("TestChart") IsNot Nothing Then
                ds.Tables("TestChart").Clear()
            End If
            da.Fill(ds, "TestChart")
            Dim lIndex As Integer = 0
            Chart1.Series(0).Points.Clear()
            Dim mTime As Double = 0
            Dim mArea As Double = 0
            ' Each row adds three points: zero at the time minus 0.2, the area at the time, and
            ' zero at the time plus 0.2, so the spline rises and falls in a spike. Example: time
            ' 2.5 and area 30 give (2.3, 0), (2.5, 30), (2.7, 0). A DBNull in Time or Area fails
            ' the assignment to Double and ends in the catch.
            For i As Integer = 0 To ds.Tables("TestChart").Rows.Count - 1
                mTime = ds.Tables("TestChart").Rows(i).Item("Time")
                mArea = ds.Tables("TestChart").Rows(i).Item("Area")
                Chart1.Series(0).Points.AddXY(mTime - 0.2, 0)
                Chart1.Series(0).Points.AddXY(mTime, mArea)
                Chart1.Series(0).Points.AddXY(mTime + 0.2, 0)
                ' lIndex steps by 3, so it always points at the first of the current three points,
                ' and the time label sits on that leading zero point. Example: the second row
                ' labels point 3, which lies at its time minus 0.2.
                Chart1.Series(0).Points(lIndex).Label = "    " & mTime
                lIndex = lIndex + 3
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the stored chart for one test. It resets Chart1's single series to an indexed spline
    ''' named after the test and sets every axis limit and interval back to automatic with NaN. It
    ''' then looks up the newest ChartValue for the sample and test, has spLISBase64DecodeValues
    ''' turn it into rows, and plots them. The axis reset is needed because ShowAreaChart leaves
    ''' fixed limits on the same chart area. Errors are shown in a message box rather than raised,
    ''' and an empty test name returns before Chart1 is touched.
    ''' </summary>
    Private Sub ShowChart(ByVal SampleID As String, ByVal pTestName As String)
        If pTestName = "" Then Exit Sub
        Try
            Chart1.Series.Clear()
            Chart1.Series.Add(pTestName)
            Chart1.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Spline
            Chart1.Series(0).LegendText = pTestName
            ' With indexed X values, points sit at equal spacing in the order they are added,
            ' whatever their X values are.
            Chart1.Series(0).IsXValueIndexed = True
            Chart1.Series(0).SmartLabelStyle.AllowOutsidePlotArea = CType(-1, DataVisualization.Charting.LabelOutsidePlotAreaStyle)
            Chart1.Series(0).SmartLabelStyle.CalloutLineColor = Color.Transparent
            Chart1.Series(0).SmartLabelStyle.CalloutStyle = DataVisualization.Charting.LabelCalloutStyle.None
            Chart1.Series(0).SmartLabelStyle.IsOverlappedHidden = False
            Chart1.Series(0).SmartLabelStyle.MaxMovingDistance = Double.NaN
            Chart1.Series(0).SmartLabelStyle.MovingDirection = DataVisualization.Charting.LabelAlignmentStyles.Top
            Chart1.ChartAreas(0).AxisX.IsStartedFromZero = True
            Chart1.ChartAreas(0).AxisX.Minimum = Double.NaN
            Chart1.ChartAreas(0).AxisX.Maximum = Double.NaN
            Chart1.ChartAreas(0).AxisX.Interval = Double.NaN
            Chart1.ChartAreas(0).AxisX.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Number
            Chart1.ChartAreas(0).AxisY.Minimum = Double.NaN
            Chart1.ChartAreas(0).AxisY.Maximum = Double.NaN
            Chart1.ChartAreas(0).AxisY.Interval = Double.NaN
            Chart1.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Transparent
            Chart1.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Transparent
            ' The query has two ? placeholders, and the call passes the sample ID and test name
            ' after it. TOP 1 with ORDER BY EntryOn descending picks the newest entry when a test
            ' has several. A Nothing result is sent to the decode procedure as an empty string.
            Dim chartValue As String = GetSingleData("DataImportDataChart", "ChartValue", "select top 1 ChartValue from DataImportDataChart Where TrackNumber=? and TestName=? order by EntryOn desc", SampleID, pTestName)
            SqlText = "exec spLISBase64DecodeValues ?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@ChartValue", If(chartValue, ""))
            da.SelectCommand = cmd
            If ds.Tables("TestChart") IsNot Nothing Then
                ds.Tables("TestChart").Clear()
            End If
            da.Fill(ds, "TestChart")
            ' Consecutive rows are paired, row i as X and row i+1 as Y, so the pairs overlap:
            ' values 10, 20, 30 give points (10, 20) and (20, 30). n rows give n minus 1 points,
            ' and fewer than two rows leave the series empty. Both values are passed as text.
            For i As Integer = 0 To ds.Tables("TestChart").Rows.Count - 2
                ' The series is looked up by name, which works because it was added under
                ' pTestName above.
                Chart1.Series(pTestName).Points.AddXY(ds.Tables("TestChart").Rows(i).Item("Value").ToString, ds.Tables("TestChart").Rows(i + 1).Item("Value").ToString)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
