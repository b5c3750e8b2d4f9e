' Part of a Windows form that checks a license flag, builds and previews a pathology report, draws
' test charts and loads an image over HTTP. Every database step shares the form's SqlText, cmd,
' da, ds and Conn: it builds a new command, points the shared adapter at it, clears the named
' DataSet table and fills it again, so rows never pile up across calls. The report path merges a
' rich-text template with the generated-report row, then appends findings and footer before
' opening a print preview. The two chart methods redraw the same Chart1 series and reuse one
' "TestChart" table.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports i00BindingList.BindingList
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports System.Drawing
Imports AlnoLia.MedicalReports

Partial Public Class FilterPathologyReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns False only when the first cell of the first row from spCheckLicenseSecurity equals
    ''' 1; any other value gives True. Any exception also gives True, including an empty result that
    ''' makes Rows(0) throw.
    ''' </summary>
    Private Function PathologyUndone() As Boolean
        Try
            SqlText = "exec spCheckLicenseSecurity"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("LicenseSecurity") IsNot Nothing Then
                ds.Tables("LicenseSecurity").Clear()
            End If
            da.Fill(ds, "LicenseSecurity")
            PathologyUndone = True
            If ds.Tables("LicenseSecurity").Rows(0).Item(0) = 1 Then
                PathologyUndone = False
            End If
        Catch ex As Exception
            PathologyUndone = True
        End Try
    End Function
    ''' <summary>
    ''' With a four-character Format the whole job goes to PMS_TestReportGenerate3. Otherwise the
    ''' method loads the report row and fills the placeholders in the PatientDemographyPart template
    ''' held in eRtbReport. It then appends the stored findings and footer and shows a preview of
    ''' PrintDocument1. Any error closes Conn, restores the cursor and shows the message.
    ''' </summary>
    Public Sub PrintPreviewPathologyReport(ByVal TrackNumber As String, ByVal ReportCode As String, ByVal Format As String, ByVal PadPrint As Boolean)
        Try
            ' A four-character format is handed entirely to PMS_TestReportGenerate3, and none of
            ' the template filling below runs.
            If Len(Format) = 4 Then
                Dim RptTestReportGenerate As PMS_TestReportGenerate3 = New PMS_TestReportGenerate3
                RptTestReportGenerate.LoadReport(GetSingleData("TestReports", "DefaultReportFormat", "select top 1 DefaultReportFormat from TestReports Where Code='" & Replace(ReportCode, "'", "''") & "'"))
                RptTestReportGenerate.ShowPathologyReport(TrackNumber, ReportCode, Format, GetSingleData("TestReports", "DefaultReportFormat", "select top 1 DefaultReportFormat from TestReports Where Code='" & Replace(ReportCode, "'", "''") & "'"), False, "", False, PadPrint, False)
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            ' The empty varbinary casts only create the TrackNumberBarCode and COMPANY_LOGO
            ' columns so the loop below has somewhere to store image bytes. PatientCalculatedAge
            ' and ReferredBy come from subqueries, and ReferredBy falls back to an empty string
            ' when no doctor matches.
            SqlText = "select *,cast('' as varbinary(max)) as TrackNumberBarCode,cast('' as varbinary(max)) as COMPANY_LOGO, dbo.getYearMonthDayAge((select top 1 coalesce(PatientTrackAge,'300000') from Registration where Registration.tracknumber=GeneratedReports.TrackNumber)) as PatientCalculatedAge, coalesce((select DOCTOR_NAME from DoctorSetup where DoctorSetup.DOCTOR_CODE=GeneratedReports.DOCTOR_CODE),'') as ReferredBy from GeneratedReports inner join patient on GeneratedReports.PatientID=Patient.PatientId Where TrackNumber=? and ReportCode=? and ReportFormat=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@TrackNumber", If(TrackNumber, ""))
            cmd.Parameters.AddWithValue("@ReportCode", If(ReportCode, ""))
            cmd.Parameters.AddWithValue("@ReportFormat", If(Format, ""))
            da.SelectCommand = cmd
            ' Constraints are switched off so the joined, computed columns can fill the shared
            ' table without schema checks failing.
            ds.EnforceConstraints = False
            If ds.Tables("GeneratedReports") IsNot Nothing Then
                ds.Tables("GeneratedReports").Clear()
            End If

            da.Fill(ds, "GeneratedReports")
            With ds.Tables("GeneratedReports")
                If .Rows.Count < 1 Then
                    MessageBox.Show("No record found")
                    Me.Cursor = Cursors.Default
                    TextBoxTrackNumber.Focus()
                    Exit Sub
                Else
                End If
                ' The barcode image is drawn once into the picture box, then reused both as bytes
                ' for every row and as the picture pasted into the template.
                DrawBarCode(TrackNumber, PictureBoxTrackNumberBarcode, 1, 18)
                Dim imgBarcode() As Byte = ConvertImagetoBytes(PictureBoxTrackNumberBarcode.Image)
                For i As Integer = 0 To .Rows.Count - 1
                    .Rows(i).Item("TrackNumberBarCode") = imgBarcode
                    .Rows(i).Item("COMPANY_LOGO") = ConvertImagetoBytes(CompanyLogo)
                Next

                eRtbReport.Text = ""
                eRtbReport.Rtf = GetSingleData("TestReports", "PatientDemographyPart", "select top 1 PatientDemographyPart from TestReports where code='" & Replace(ReportCode, "'", "''") & "'")
                eRtbReport.Rtf = eRtbReport.Rtf.Replace("<TrackNumber>", TrackNumber)
                ' Find searches the plain text, so index is a caret position. It is taken before
                ' the placeholder is removed from the Rtf, so the caret lands where the tag began.
                ' The paste goes through the clipboard and replaces whatever the user had copied.
                Dim index As Integer = eRtbReport.Find("<BarCode>")
                If index >= 0 Then
                    eRtbReport.Rtf = eRtbReport.Rtf.Replace("<BarCode>", "")
                    eRtbReport.SelectionStart = index
                    eRtbReport.SelectionLength = 0
                    Clipboard.SetImage(PictureBoxTrackNumberBarcode.Image)
                    eRtbReport.Paste()
                End If

                Dim PatientAddressLine1Array() As String
                Dim PatientWard As String = ""
                Dim PatientWardBed As String = ""
                Dim PatientWardBedStation As String = ""
                Dim PatientWardBedStationType As String = ""
                Dim PatientAddress As String = ""
                ' The first line of PatientAddressLine1 may hold a ward line. For example, "Ward:
                ' A Bed: 12 Cabin: X" then a line break and "House 5" gives PatientWardBed "A",
                ' PatientWardBedStation "12", PatientWardBedStationType " X", and PatientAddress
                ' "House 5".
                PatientAddressLine1Array = .Rows(0).Item("PatientAddressLine1").ToString.Split(vbCrLf)
                If InStr(PatientAddressLine1Array(0), "Ward:") <> 0 Then
                    PatientWard = .Rows(0).Item("PatientAddressLine1").ToString.Split(vbCrLf)(0)
                Else
                    PatientWard = ""
                End If
                If PatientWard = "" Then
                    PatientWardBed = ""
                    PatientWardBedStation = ""
                    PatientWardBedStationType = ""
                    PatientAddress = .Rows(0).Item("PatientAddressLine1").ToString
                Else
                    If InStr(PatientWard, "Bed:") <> 0 Then
                        ' The slice starts at character 6, so it relies on "Ward:" being the first
                        ' five characters. In the example, "Bed:" is at 9, so Mid(6, 3) is " A ",
                        ' which trims to "A".
                        PatientWardBed = Mid(PatientWard, 6, InStr(PatientWard, "Bed:") - 6).Trim
                    End If
                    If InStr(PatientWard, "Bed:") <> 0 And InStr(PatientWard, "Cabin:") <> 0 Then
                        ' The length runs from just after "Bed:" to the start of "Cabin:". In the
                        ' example that is Mid(13, 17 - 9 - 4 = 4), which gives " 12 ".
                        PatientWardBedStation = Mid(PatientWard, InStr(PatientWard, "Bed:") + 4, InStr(PatientWard, "Cabin:") - InStr(PatientWard, "Bed:") - 4).Trim
                    End If
                    If InStr(PatientWard, "Cabin:") <> 0 Then
                        ' The rest of the line after "Cabin:" is taken as is, without trimming.
                        PatientWardBedStationType = Mid(PatientWard, InStr(PatientWard, "Cabin:") + 6)
                    End If
                    ' The address is everything after the first CR LF, so the ward line is left
                    ' out of it.
                    PatientAddress = Mid(.Rows(0).Item("PatientAddressLine1"), InStr(.Rows(0).Item("PatientAddressLine1"), vbCrLf) + 2)
                End If


                index = eRtbReport.Find("<OPD>")
                If index >= 0 Then
                    ' Any bed, station or cabin text marks the patient as IPD. With all three
                    ' empty, including when there is no ward line, the tag becomes OPD.
                    If PatientWardBed <> "" Or PatientWardBedStation <> "" Or PatientWardBedStationType <> "" Then
                        eRtbReport.Rtf = eRtbReport.Rtf.Replace("<OPD>", "IPD")
                    Else
                        eRtbReport.Rtf = eRtbReport.Rtf.Replace("<OPD>", "OPD")
                    End If
                End If
                ' Only "M" and "F" are mapped. Any other code, including an empty one, prints
                ' "Undefined".
                Dim Sex = "Male"
                If .Rows(0).Item("PatientSex").ToString = "M" Then
                    Sex = "Male"
                ElseIf .Rows(0).Item("PatientSex").ToString = "F" Then
                    Sex = "Female"
                Else
                    Sex = "Undefined"
                End If
                eRtbReport.Rtf = eRtbReport.Rtf.Replace("<ServiceList>", .Rows(0).Item("ServiceList").ToString)
                eRtbReport.Rtf = eRtbReport.Rtf.Replace("<Head1>", .Rows(0).Item("Head1").ToString)
                eRtbReport.Rtf = eRtbReport.Rtf.Replace("<Head2>", .Rows(0).Item("Head2").ToString)
                ' The collection date comes from the first RegistrationItems appointment for the
                ' track and is printed day first. If no row is found, CDate fails and the catch
                ' block handles it.
                eRtbReport.Rtf = eRtbReport.Rtf.Replace("<CDate>", CDate(GetSingleData("RegistrationItems", "AppointmentDate", "select top 1 AppointmentDate from RegistrationItems where trackNumber='" & Replace(TrackNumber, "'", "''") & "'")).ToString("dd/MM/yyyy"))
                eRtbReport.Rtf = eRtbReport.Rtf.Replace("<DDate>", CDate(.Rows(0).Item("PF_ReportDateTime")).ToString("dd/MM/yyyy"))
                eRtbReport.Rtf = eRtbReport.Rtf.Replace("<PatientName>", .Rows(0).Item("PatientName").ToString)
                eRtbReport.Rtf = eRtbReport.Rtf.Replace("<Age>", .Rows(0).Item("PatientCalculatedAge").ToString)
                eRtbReport.Rtf = eRtbReport.Rtf.Replace("<Sex>", Sex)
                eRtbReport.Rtf = eRtbReport.Rtf.Replace("<Address>", PatientAddress)
                eRtbReport.Rtf = eRtbReport.Rtf.Replace("<Phone>", .Rows(0).Item("PatientPhone2").ToString)
                eRtbReport.Rtf = eRtbReport.Rtf.Replace("<ReferredBy>", .Rows(0).Item("ReferredBy"))
                ' The tags take the parsed parts in order: <Ward> gets the text before "Bed:",
                ' <Bed> the text before "Cabin:", and <Cabin> the rest.
                eRtbReport.Rtf = eRtbReport.Rtf.Replace("<Ward>", PatientWardBed)
                eRtbReport.Rtf = eRtbReport.Rtf.Replace("<Bed>", PatientWardBedStation)
                eRtbReport.Rtf = eRtbReport.Rtf.Replace("<Cabin>", PatientWardBedStationType)

                RichTextBoxFindings.Rtf = .Rows(0).Item("PF_Findings")
                RichTextBoxReportFooter.Rtf = GetSingleData("GeneratedReportPredefinedValue", "PredefinedValue", "select PredefinedValue from GeneratedReportPredefinedValue where Code='" & Replace(.Rows(0).Item("ReportFooter").ToString, "'", "''") & "' and PredefinedField='Footer'")
                ' With the caret placed at the end of the text and nothing selected, each
                ' SelectedRtf assignment appends rather than overwrites, so findings and then
                ' footer follow the filled template.
                eRtbReport.SelectionStart = eRtbReport.Text.Length
                eRtbReport.SelectionLength = 0
                ' Each box goes in whole, by its Rtf: under Mono a first SelectAll selects nothing.
                RichTextBoxFindings.SelectAll()
                eRtbReport.SelectedRtf = RichTextBoxFindings.Rtf
                RichTextBoxReportFooter.SelectAll()
                eRtbReport.SelectedRtf = RichTextBoxReportFooter.Rtf

                PrintDialog1.Document = PrintDocument1
                ' Margins are in hundredths of an inch, so the top margin is 1.5 inches.
                ' OriginAtMargins makes page drawing coordinates start at the margin corner
                ' instead of the paper edge.
                PrintDocument1.DefaultPageSettings.Margins = New Margins(40, 20, 150, 20)
                PrintDocument1.OriginAtMargins = True
                ds.Tables("GeneratedReports").Clear()
                Me.Cursor = Cursors.Default

                ' The preview opens non-modally under the same MDI parent, so this method returns
                ' while the preview stays open.
                Dim nPrintPreview As New PrintPreviewDialog
                nPrintPreview.WindowState = FormWindowState.Maximized
                nPrintPreview.MdiParent = Me.MdiParent
                nPrintPreview.Document = PrintDocument1
                nPrintPreview.Show()
            End With
        Catch ex As Exception
            Conn.Close()
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Draws one narrow peak per row of spPatientAreaChart on fixed axes: X from 0 to 6 in steps of
    ''' 1, Y from 0 to 45 in steps of 7.5. An empty test name leaves the chart untouched.
    ''' </summary>
    Private Sub ShowAreaChart(ByVal SampleID As String, ByVal pTestName As String)
        If pTestName = "" Then Exit Sub
        Try
            Chart1.Series.Clear()
            Chart1.Series.Add(pTestName)
            Chart1.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Spline
            Chart1.Series(0).LegendText = "Time (min.)"
            ' X values are taken as real numbers rather than point indexes, so peaks sit at their
            ' actual times.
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
            Chart1.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Transparent
            Chart1.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Transparent
            SqlText = "exec spPatientAreaChart ?,1"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@SampleID", If(SampleID, ""))
            da.SelectCommand = cmd
            If ds.Tables("TestChart") IsNot Nothing Then
                ds.Tables("TestChart").Clear()
            End If
            da.Fill(ds, "TestChart")
            Dim lIndex As Integer = 0
            Chart1.Series(0).Points.Clear()
            Dim mTime As Double = 0
            Dim mArea As Double = 0
            For i As Integer = 0 To ds.Tables("TestChart").Rows.Count - 1
                mTime = ds.Tables("TestChart").Rows(i).Item("Time")
                mArea = ds.Tables("TestChart").Rows(i).Item("Area")
                ' Each row adds three points: a zero on each side of the peak, 0.2 apart from it.
                ' For example, Time 2.5 and Area 30 give (2.3, 0), (2.5, 30), (2.7, 0), and the
                ' spline draws a spike.
                Chart1.Series(0).Points.AddXY(mTime - 0.2, 0)
                Chart1.Series(0).Points.AddXY(mTime, mArea)
                Chart1.Series(0).Points.AddXY(mTime + 0.2, 0)
                ' The label goes on the left base point of each triple, which is why lIndex steps
                ' by 3. The leading spaces push the text toward the peak.
                Chart1.Series(0).Points(lIndex).Label = "    " & mTime
                lIndex = lIndex + 3
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Plots the latest stored ChartValue for this sample and test after spLISBase64DecodeValues
    ''' turns it into rows of Value. An empty test name leaves the chart untouched.
    ''' </summary>
    Private Sub ShowChart(ByVal SampleID As String, ByVal pTestName As String)
        If pTestName = "" Then Exit Sub
        Try
            Chart1.Series.Clear()
            Chart1.Series.Add(pTestName)
            Chart1.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Spline
            Chart1.Series(0).LegendText = pTestName
            Chart1.Series(0).IsXValueIndexed = True
            Chart1.Series(0).SmartLabelStyle.AllowOutsidePlotArea = CType(-1, DataVisualization.Charting.LabelOutsidePlotAreaStyle)
            Chart1.Series(0).SmartLabelStyle.CalloutLineColor = Color.Transparent
            Chart1.Series(0).SmartLabelStyle.CalloutStyle = DataVisualization.Charting.LabelCalloutStyle.None
            Chart1.Series(0).SmartLabelStyle.IsOverlappedHidden = False
            Chart1.Series(0).SmartLabelStyle.MaxMovingDistance = Double.NaN
            Chart1.Series(0).SmartLabelStyle.MovingDirection = DataVisualization.Charting.LabelAlignmentStyles.Top
            ' Setting the limits to NaN returns the axes to automatic scaling, clearing the fixed
            ' ranges ShowAreaChart may have left behind.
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
            ' Ordering by EntryOn descending picks the most recent chart entry for this track
            ' number and test.
            Dim chartValue As String = GetSingleData("DataImportDataChart", "ChartValue", "select top 1 ChartValue from DataImportDataChart Where TrackNumber='" & Replace(SampleID, "'", "''") & "' and TestName='" & Replace(pTestName, "'", "''") & "' order by EntryOn desc")
            SqlText = "exec spLISBase64DecodeValues ?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@ChartValue", If(chartValue, ""))
            da.SelectCommand = cmd
            If ds.Tables("TestChart") IsNot Nothing Then
                ds.Tables("TestChart").Clear()
            End If
            da.Fill(ds, "TestChart")
            ' Consecutive rows are paired as X and Y with a step of one, so the pairs overlap.
            ' Values v0, v1, v2 give points (v0, v1) and (v1, v2). Stopping at Count - 2 keeps i +
            ' 1 in range, and with fewer than two rows no point is added.
            For i As Integer = 0 To ds.Tables("TestChart").Rows.Count - 2
                Chart1.Series(pTestName).Points.AddXY(ds.Tables("TestChart").Rows(i).Item("Value").ToString, ds.Tables("TestChart").Rows(i + 1).Item("Value").ToString)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns "Success" after loading the file at address/fileName into PictureBoxPathologyTest.
    ''' Any failure returns the exception message instead, such as a malformed address, an HTTP
    ''' error status from GetResponse, or data that is not an image.
    ''' </summary>
    Public Function DownloadStream(ByVal fileName As String, ByVal address As String, ByVal portNo As String, ByVal userName As String, ByVal password As String) As String
        Try
            Dim uriString As String = address
            If portNo <> "" Then
                Dim _uri As New Uri(uriString)
                Dim _uriHostWithoutPort As String = _uri.Host
                ' The port is added by text replacement on the whole address. For example, host
                ' "h" with port "8080" becomes "h:8080", and every other occurrence of the host
                ' text in the address changes too.
                uriString = uriString.Replace(_uriHostWithoutPort, String.Concat(_uriHostWithoutPort, ":", portNo))
            End If
            ' Trimming trailing slashes first leaves exactly one slash between the address and the
            ' file name.
            uriString = String.Concat(uriString.TrimEnd("/"c), "/", fileName)
            Dim request As Net.HttpWebRequest = Net.WebRequest.Create(uriString)
            request.Credentials = New Net.NetworkCredential(userName, password)
            ' PreAuthenticate lets later requests to the same address send the credentials without
            ' waiting for a challenge.
            request.PreAuthenticate = True
            request.Method = Net.WebRequestMethods.Http.Get
            request.Headers.Add("Translate", "F")
            Dim response As Net.HttpWebResponse = request.GetResponse()
            Dim memory As New System.IO.MemoryStream()
            Try
                Dim stream As System.IO.Stream = response.GetResponseStream
                Dim length As Long = response.ContentLength
                ' The body is copied fully into memory before the Finally block closes the
                ' response, so the image does not depend on the network stream.
                stream.CopyTo(memory)
            Finally
                response.Close()
            End Try
            ' CopyTo leaves the position at the end, so it is rewound before decoding. The
            ' MemoryStream is not disposed, which Image.FromStream needs for as long as the image
            ' is used.
            memory.Position = 0
            PictureBoxPathologyTest.Image = Image.FromStream(memory)
            PictureBoxPathologyTest.Refresh()
        Catch ex As Exception
            Return ex.Message
        End Try
        Return "Success"
    End Function
End Class
