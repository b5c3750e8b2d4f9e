' Loads report images and per-test charts into the report form, and fetches, fills and re-uploads
' Word report files over HTTP. Images come either from the TrackImages table, through the form's
' shared connection, command, adapter and dataset fields that each query overwrites, or from a web
' server by GET. Charts plot the newest stored chart value for a sample and test. The Word flow
' downloads either a track-specific document or the report's template into one fixed local path,
' fills its placeholders through Word automation and opens it. UploadWordFile sends that same path
' back with PUT. The helpers report their outcome as a string, either "Success" or an exception
' message, and callers compare against that string.
Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.Office.Interop

Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Math
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Imports System.Data.SqlClient

Imports System.Xml.Serialization
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Imports System.Net
Imports System.Object


Partial Class PMS_TestReportGenerate3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the first image matching track number, image name and report name, and returns
    ''' "Success" or the exception message. The picture is blanked first, so a missing row or a
    ''' failed query leaves it empty instead of showing the previous image.
    ''' </summary>
    Private Function GetTrackReportImage(ByVal TrackNo As String, ImageName As String, ReportName As String)
        Try
            PictureBoxPathologyTest.Image = Nothing
            ' OleDb binds the ? markers by position, not by parameter name, so the three
            ' AddWithValue calls must stay in the same order as the markers.
            SqlText = "Select top 1 TrackImage from TrackImages Where TrackNumber=? and ImageName=? and ReportName=?"

            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@TrackNumber", TrackNo)
            cmd.Parameters.AddWithValue("@ImageName", ImageName)
            cmd.Parameters.AddWithValue("@ReportName", ReportName)
            da.SelectCommand = cmd
            ' Fill appends to an existing table, so the table is emptied first; otherwise Rows(0)
            ' could still hold the image from an earlier call.
            If dsTestReportGenerate.Tables("TrackImageDiag") IsNot Nothing Then dsTestReportGenerate.Tables("TrackImageDiag").Clear()
            da.Fill(dsTestReportGenerate, "TrackImageDiag")

            If dsTestReportGenerate.Tables("TrackImageDiag").Rows.Count > 0 Then
                PictureBoxPathologyTest.Image = ConvertBytesToImage(dsTestReportGenerate.Tables("TrackImageDiag").Rows(0).Item("TrackImage"))
            End If
            PictureBoxPathologyTest.Refresh()
        Catch ex As Exception
            Return ex.Message
        End Try
        Return "Success"

    End Function
    ''' <summary>
    ''' Fetches fileName from the server folder at address with the given credentials and shows it
    ''' in the picture box. Returns "Success" or the exception message.
    ''' </summary>
    Public Function DownloadStream(ByVal fileName As String, ByVal address As String, ByVal portNo As String, ByVal userName As String, ByVal password As String) As String
        Try
            Dim url As String = address
            Dim prt As String = portNo

            If prt <> "" Then
                Dim uriBuilder As New Uri(url)
                Dim host = uriBuilder.Host
                url = url.Replace(host, host & ":" & prt)
            End If

            url = url.TrimEnd("/"c) + "/" + fileName
            Dim request As HttpWebRequest = CType(WebRequest.Create(url), HttpWebRequest)
            request.Credentials = New NetworkCredential(userName, password)
            request.PreAuthenticate = True
            request.Method = "GET"
            ' The WebDAV Translate header set to F asks the server for the stored file itself
            ' rather than a processed response.
            request.Headers.Add("Translate", "F")
            Dim response As HttpWebResponse = CType(request.GetResponse(), HttpWebResponse)
            Dim memory As New IO.MemoryStream()
            Try
                Dim responseStream As IO.Stream = response.GetResponseStream()
                Dim length As Long = response.ContentLength
                responseStream.CopyTo(memory)
            Finally
                ' The response is closed even when copying fails, so the connection is released
                ' before the exception reaches the outer Catch.
                response.Close()
            End Try
            ' CopyTo leaves the position at the end, so the stream is rewound for Image.FromStream
            ' to read from the first byte.
            memory.Position = 0

            ' GDI+ needs the source stream to stay open for the image's lifetime, so the copy
            ' in memory is not disposed here.
            PictureBoxPathologyTest.Image = Image.FromStream(memory)
            PictureBoxPathologyTest.Refresh()


        Catch ex As Exception
            Return ex.Message
        End Try

        Return "Success"

    End Function
    Private Sub PictureBoxPathologyTest_Click(sender As Object, e As EventArgs) Handles PictureBoxPathologyTest.Click
        ' With no image there is nothing to preview, so no dialog opens.
        If IsNothing(PictureBoxPathologyTest.Image) = True Then Exit Sub
        Dim obj As New ImagePreview
        obj.LoadImage(PictureBoxPathologyTest.Image)
        obj.ShowDialog()
    End Sub

    Private Sub ComboBoxTrackTestImages_GotFocus(sender As Object, e As EventArgs) Handles ComboBoxTrackTestImages.GotFocus
        ' The selection handler loads database images only while this flag is set, so selection
        ' changes made before the box first gets focus do not query the database.
        combostatus = True
    End Sub

    Private Sub ComboBoxTrackTestImages_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxTrackTestImages.SelectedIndexChanged
        Try
            ' Chart mode takes precedence. "#PeakArea" goes to the area chart and any other name
            ' to ShowChart, and the handler exits even when the text is blank.
            If Me.CheckBoxChart.Checked = True Then
                If ComboBoxTrackTestImages.Text <> "" Then
                    If ComboBoxTrackTestImages.Text = "#PeakArea" Then
                        ShowAreaChart(Me.TextBoxTrackNumber.Text, ComboBoxTrackTestImages.Text)
                    Else
                        ShowChart(Me.TextBoxTrackNumber.Text, ComboBoxTrackTestImages.Text)
                    End If
                End If
                Exit Sub
            End If
            ' A blank selection clears the picture instead of querying.
            If ComboBoxTrackTestImages.Text.Trim = "" Then
                PictureBoxPathologyTest.Image = Nothing
                Exit Sub
            End If
            ' Without a patient id no image is loaded, and the current picture is left as it is.
            If TextBoxPatientId.Text = "" Then Exit Sub

            Me.Cursor = Cursors.WaitCursor


            If combostatus = True Then

                Dim msg As String = ""
                msg = GetTrackReportImage(TextBoxTrackNumber.Text, ComboBoxTrackTestImages.Text, ComboBoxReportName.Text)
                ' Failures come back as a message string rather than an exception, so they are
                ' shown here while the handler carries on.
                If msg <> "Success" Then
                    MessageBox.Show(msg)
                End If

            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' The cursor is restored here as well, because an exception skips the reset above.
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
    ''' <summary>
    ''' Plots the newest stored chart value for a sample and test as one spline series.
    ''' </summary>
    Private Sub ShowChart(SampleID As String, pTestName As String)
        ' An empty test name exits before the series are cleared, so the previous chart stays on
        ' screen.
        If pTestName = "" Then Exit Sub
        Try
            Chart1.Series.Clear()
            Chart1.Series.Add(pTestName)
            Chart1.BorderlineWidth = 0
            Chart1.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Spline
            Chart1.Series(0).LegendText = pTestName
            ' Points are spaced by their order in the series rather than by their X values.
            Chart1.Series(0).IsXValueIndexed = True


            Chart1.Series(0).SmartLabelStyle.AllowOutsidePlotArea = True
            Chart1.Series(0).SmartLabelStyle.CalloutLineColor = Color.Transparent
            Chart1.Series(0).SmartLabelStyle.CalloutStyle = LabelCalloutStyle.None
            Chart1.Series(0).SmartLabelStyle.IsOverlappedHidden = False
            Chart1.Series(0).SmartLabelStyle.MaxMovingDistance = Double.NaN
            Chart1.Series(0).SmartLabelStyle.MovingDirection = LabelAlignmentStyles.Top

            Chart1.ChartAreas(0).AxisX.IsStartedFromZero = True
            ' Setting the axis bounds and interval to NaN returns them to automatic scaling, so
            ' ranges from a previous chart do not carry over.
            Chart1.ChartAreas(0).AxisX.Minimum = Double.NaN
            Chart1.ChartAreas(0).AxisX.Maximum = Double.NaN
            Chart1.ChartAreas(0).AxisX.Interval = Double.NaN
            Chart1.ChartAreas(0).AxisX.IntervalType = DateTimeIntervalType.Number

            Chart1.ChartAreas(0).AxisY.Minimum = Double.NaN
            Chart1.ChartAreas(0).AxisY.Maximum = Double.NaN
            Chart1.ChartAreas(0).AxisY.Interval = Double.NaN

            ' Transparent grid colours hide the major grid lines on both axes.
            Chart1.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Transparent
            Chart1.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Transparent

            ' The newest entry by EntryOn is used. Single quotes in the sample id and test name
            ' are doubled so they stay inside the SQL string literals.
            Dim chartValue = GetSingleData("DataImportDataChart", "ChartValue", "select top 1 ChartValue from DataImportDataChart Where SampleID='" & Replace(SampleID, "'", "''") & "' and TestName='" & Replace(pTestName, "'", "''") & "' order by EntryOn desc")
            ' The stored procedure's result rows are read below through their Value column, in the
            ' order returned.
            SqlText = "exec spLISBase64DecodeValues ?"

            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@ChartValue", chartValue)
            da.SelectCommand = cmd
            If dsTestReportGenerate.Tables("TestChart") IsNot Nothing Then dsTestReportGenerate.Tables("TestChart").Clear()
            da.Fill(dsTestReportGenerate, "TestChart")

            ' Consecutive rows are paired, each row serving as the Y of one point and the X of the
            ' next. Rows v0, v1, v2 give points (v0,v1) and (v1,v2); zero or one row gives no
            ' points.
            For i = 0 To dsTestReportGenerate.Tables("TestChart").Rows.Count - 2
                Chart1.Series(pTestName).Points.AddXY(dsTestReportGenerate.Tables("TestChart").Rows(i).Item("Value").ToString, dsTestReportGenerate.Tables("TestChart").Rows(i + 1).Item("Value").ToString)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the Word report for the current track, building it from the report's template when no
    ''' track-specific document is found on the server.
    ''' </summary>
    Private Sub WordFileHandling1()
        Dim msg As String = ""

        ButtonGenerateReport.Text = "Save"
        ' First tries a document named "<track>-<report>.doc". The credentials come from the first
        ' row of the UploadCredential table, which must already be loaded.
        msg = DownloadWordFile(TextBoxTrackNumber.Text & "-" & ComboBoxReportName.Text & ".doc", "http://" & dsTestReportGenerate.Tables("UploadCredential").Rows(0).Item("ServerName") & "/Images/", dsTestReportGenerate.Tables("UploadCredential").Rows(0).Item("UploadPortNo"), dsTestReportGenerate.Tables("UploadCredential").Rows(0).Item("UploadUserName"), dsTestReportGenerate.Tables("UploadCredential").Rows(0).Item("UploadUserPassword"))
        If msg <> "Success" Then
            ' Falls back to the template file name stored for this report in testreports,
            ' downloaded to the same local path.
            msg = DownloadWordFile(GetSingleData("testreports", "WordFileName", "select top 1 WordFileName from testreports Where Name='" & Replace(ComboBoxReportName.Text, "'", "''") & "'"), "http://" & dsTestReportGenerate.Tables("UploadCredential").Rows(0).Item("ServerName") & "/Images/", dsTestReportGenerate.Tables("UploadCredential").Rows(0).Item("UploadPortNo"), dsTestReportGenerate.Tables("UploadCredential").Rows(0).Item("UploadUserName"), dsTestReportGenerate.Tables("UploadCredential").Rows(0).Item("UploadUserPassword"))
        Else

            ' A track-specific document is opened as it is, without placeholder replacement.
            System.Diagnostics.Process.Start("C:\Users\Public\Downloads\WordReportFile.doc")
            Exit Sub
        End If
        If msg <> "Success" Then
            MessageBox.Show(msg)
        Else

            Dim missing As Object = System.Reflection.Missing.Value
            Dim wordApp As Word.Application

            wordApp = New Word.Application()

            Dim aDocs As Word.Documents
            aDocs = wordApp.Documents

            Dim aDoc As Object
            Dim aFile As Object = "C:\Users\Public\Downloads\WordReportFile.doc"

            Dim fileReadOnly As Object = False
            Dim isVisible As Object = False

            Try
                ' The document opens hidden and writable. If opening fails, Word is quit before
                ' the exception is rethrown, so no Word process is left running.
                aDoc = aDocs.Open(aFile, fileReadOnly, isVisible,
                  False, missing, missing,
                  missing, missing)
            Catch
                wordApp.Quit()
                wordApp = Nothing
                Throw
            End Try

            Dim ReportDate As String = Me.DateTimePickerReportDate.Text.ToString()
            Dim AppointmentDate As String = Me.DateTimePickerAppointmentDate.Text.ToString()

            Try


                ' Each Execute replaces every occurrence of its placeholder in the main document
                ' content. A placeholder missing from the template leaves the document unchanged.
                With aDoc.Content.Find
                    .Execute(FindText:="<TrackNumber>", ReplaceWith:=TextBoxTrackNumber.Text, Replace:=Word.WdReplace.wdReplaceAll)
                    .Execute(FindText:="<PatientID>", ReplaceWith:=TextBoxPatientId.Text, Replace:=Word.WdReplace.wdReplaceAll)
                    .Execute(FindText:="<PatientName>", ReplaceWith:=TextBoxPatientName.Text, Replace:=Word.WdReplace.wdReplaceAll)
                    ' An age year of "35" is written as "35 Years".
                    .Execute(FindText:="<PatientAge>", ReplaceWith:=ComboBoxPatientAgeYear.Text & " Years", Replace:=Word.WdReplace.wdReplaceAll)
                    .Execute(FindText:="<PatientPhone>", ReplaceWith:=TextBoxMobile.Text, Replace:=Word.WdReplace.wdReplaceAll)
                    .Execute(FindText:="<PatientAddress>", ReplaceWith:=TextBoxPatientAddress.Text & " " & TextBoxPatientCity.Text, Replace:=Word.WdReplace.wdReplaceAll)
                    ' "Smith (Internal)" becomes "Smith " with the trailing space kept, because
                    ' only the tag text is removed.
                    .Execute(FindText:="<ReferredBy>", ReplaceWith:=ComboBoxRefferedBy.Text.Replace("(Internal)", "").Replace("(External)", ""), Replace:=Word.WdReplace.wdReplaceAll)

                    .Execute(FindText:="<ReportDate>", ReplaceWith:=ReportDate, Replace:=Word.WdReplace.wdReplaceAll)
                    .Execute(FindText:="<AppointmentDate>", ReplaceWith:=AppointmentDate, Replace:=Word.WdReplace.wdReplaceAll)

                    .Execute(FindText:="<PatientBloodGroup>", ReplaceWith:=ComboBoxPatientBloodGroup.Text, Replace:=Word.WdReplace.wdReplaceAll)
                End With

                ' Saving over the downloaded file leaves the filled version at the path
                ' UploadWordFile reads.
                aDoc.Save()
            Catch ex As Exception
                MessageBox.Show(ex.Message, belnelor)
            Finally
                ' The document is closed and Word quit before the file is launched, so this hidden
                ' instance no longer holds it open.
                aDoc.Close()
                aDoc = Nothing
                'Word Quit
                wordApp.Quit()
                wordApp = Nothing
            End Try
            System.Diagnostics.Process.Start("C:\Users\Public\Downloads\WordReportFile.doc")
        End If
    End Sub
    ''' <summary>
    ''' Downloads fileName to the fixed local Word file, overwriting any earlier download, and
    ''' returns "Success" or the exception message.
    ''' </summary>
    Public Function DownloadWordFile(ByVal fileName As String, ByVal address As String, ByVal portNo As String, ByVal userName As String, ByVal password As String) As String

        Try
            Dim url As String = address
            Dim prt As String = portNo

            If prt <> "" Then
                Dim uriBuilder As New Uri(url)
                Dim host = uriBuilder.Host
                url = url.Replace(host, host & ":" & prt)
            End If

            url = url.TrimEnd("/"c) + "/" + fileName
            Dim request As HttpWebRequest = CType(WebRequest.Create(url), HttpWebRequest)
            request.Credentials = New NetworkCredential(userName, password)
            request.PreAuthenticate = True
            request.Method = "GET"
            request.ContentType = "application/x-www-form-urlencoded"
            Dim LenghtOfTotalData As Integer = 0
            Dim fs As Stream = Nothing
            Dim response As WebResponse = request.GetResponse()
            Dim rspStream As Stream

            Try


            ' File.Create truncates an existing file, so a previous download is replaced entirely.
            If (Not response Is Nothing) Then
                rspStream = response.GetResponseStream()
                fs = File.Create("C:\Users\Public\Downloads\WordReportFile.doc")

                Dim buffer(1024) As Byte
                ' Reads up to 1024 bytes at a time until Read returns 0 at end of stream.
                ' LenghtOfTotalData counts the bytes written.
                Dim size As Integer = rspStream.Read(buffer, 0, 1024)

                While size > 0
                    fs.Write(buffer, 0, size)
                    LenghtOfTotalData += size
                    size = rspStream.Read(buffer, 0, 1024)

                End While
                fs.Dispose()
                rspStream.Dispose()
            End If
            Finally
                ' Runs on failure as well, so a half-written file is released and the response
                ' closed.
                If fs IsNot Nothing Then fs.Dispose()
                If response IsNot Nothing Then response.Close()
            End Try

        Catch ex As Exception
            Return ex.Message

        End Try

        Return "Success"

    End Function
    ''' <summary>
    ''' Uploads the local Word file to fileName under address with HTTP PUT, and returns "Success"
    ''' or the exception message.
    ''' </summary>
    Public Function UploadWordFile(ByVal fileName As String, ByVal address As String, ByVal portNo As String, ByVal userName As String, ByVal password As String) As String
        Dim MemoryStreamObj As New MemoryStream()
        Dim fileStream As Stream = Nothing

        Try
            ' OpenOrCreate means a missing local file is created empty, and zero bytes are
            ' uploaded.
            fileStream = File.Open("C:\Users\Public\Downloads\WordReportFile.doc", FileMode.OpenOrCreate, FileAccess.Read)

            fileStream.CopyTo(MemoryStreamObj)

            Dim response As HttpWebResponse
            Dim memorystream_length As Long = MemoryStreamObj.Length

            Dim url As String = address
            Dim prt As String = portNo

            If prt <> "" Then
                Dim uriBuilder As New Uri(url)
                Dim host = uriBuilder.Host
                url = url.Replace(host, host & ":" & prt)
            End If

            url = url.TrimEnd("/"c) + "/" + fileName
            Dim request As HttpWebRequest = CType(WebRequest.Create(url), HttpWebRequest)
            request.Credentials = New NetworkCredential(userName, password)
            request.PreAuthenticate = True
            request.Method = "PUT"
            request.ContentType = "application/x-www-form-urlencoded"
            ' The WebDAV Overwrite header set to T lets the PUT replace a file that already exists
            ' on the server.
            request.Headers.Add("Overwrite", "T")
            request.ContentLength = MemoryStreamObj.Length
            request.SendChunked = True

            Dim stream As Stream = request.GetRequestStream()
            Try
                ' GetBuffer can return an array longer than the data, so Length limits the write
                ' to the bytes actually copied.
                stream.Write(MemoryStreamObj.GetBuffer, 0, MemoryStreamObj.Length)
            Finally
                stream.Close()
            End Try
            ' GetResponse completes the request. An error status raises a WebException, whose
            ' message is returned by the Catch.
            response = CType(request.GetResponse(), HttpWebResponse)
            response.Close()

            fileStream.Dispose()
            MemoryStreamObj.Dispose()
        Catch ex As Exception

            Return ex.Message
        Finally
            ' Releases the local file even when the upload fails partway.
            If fileStream IsNot Nothing Then fileStream.Dispose()
        End Try
        Return "Success"

    End Function

End Class
