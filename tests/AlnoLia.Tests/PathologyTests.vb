Imports System.IO
Imports System.Reflection

''' <summary>Pathology: result entry and reports, report status, delivery, report filter, report setup, screening samples.</summary>
Public Class PathologyTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        ' This reads a control the same way the office tests do, through the property VB generates
        ' for a WithEvents control.
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    Private Shared Sub Run(ByVal form As Object, ByVal name As String, ParamArray args As Object())
        ' Any instance method is invoked with the arguments exactly as given, so a handler gets
        ' whatever sender and event args the test builds.
        form.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(form, args)
    End Sub

    ''' <summary>The form's report table; the form clears it once the report is out.</summary>
    Private Shared Function Shown(ByVal form As Object, ByVal table As String) As DataTable
        Dim data As DataSet = DirectCast(form.GetType().GetField("dsTestReportGenerate", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), DataSet)
        ' If the table does not exist yet, it is added empty. The test then holds the very table
        ' object the form will fill and later clear, so handlers can be attached to it beforehand.
        Return If(data.Tables(table), data.Tables.Add(table))
    End Function

    ''' <summary>Picks the first row of the search list the handler opens, and keeps the list.</summary>
    Private Shared Function PickFirst(ByVal handler As Action) As DataTable
        Dim list As DataTable = Nothing
        ' A WinForms Timer ticks only while a message loop runs. The search form shown from inside
        ' the handler provides that loop, so the tick fires while it is open.
        Using ticker As New Timer With {.Interval = 50}
            AddHandler ticker.Tick, Sub()
                                        For Each search As FormGeneralSearch In Application.OpenForms.OfType(Of FormGeneralSearch)().ToList()
                                            ' The list is copied before Select is clicked, since
                                            ' closing the search form can release its grid's data.
                                            ' If no search form ever appears, the function returns
                                            ' Nothing.
                                            list = DirectCast(Part(Of DataGridView)(search, "DataGridView1").DataSource, DataTable).Copy()
                                            Part(Of Button)(search, "ButtonSelect").PerformClick()
                                        Next
                                    End Sub
            ticker.Start()
            ' The Using block disposes the timer once the handler returns, so a later search form
            ' is not picked by this timer.
            handler()
        End Using
        Return list
    End Function

    ''' <summary>A registered track T100 of patient P1 with glucose (3.9-5.6) and urea (2.5-7.1) in report R1 "Biochemistry".</summary>
    Private Shared Sub Registered()
        TestDatabase.Fresh()
        ' The report folder beside the program, as README's start steps make it.
        Directory.CreateDirectory("D:/Belnelor/ERPReports/PatientReports")
        ' Files left from earlier runs are removed, so the file-exists checks below prove this run
        ' wrote them.
        For Each Made As String In Directory.GetFiles("D:/Belnelor/ERPReports/PatientReports")
            File.Delete(Made)
        Next
        ' The track's items name the test codes G1 and U1 in Description. That link is how the
        ' report's tests are found for the track.
        TestDatabase.Scalar("insert into Patient (PatientId, PatientName, PatientSex, PatientPhone2) values ('P1', 'Rina Das', 'Female', '0170000');" &
            "insert into Registration (TrackNumber, PatientID, TrackDate, PatientTrackAge, ReferredBy) values ('T100', 'P1', '2026-12-14 09:00:00', '035', 'D1');" &
            "insert into DoctorSetup (DOCTOR_CODE, DOCTOR_NAME, DOCTOR_STATUS) values ('D1', 'Dr Amin', 'Internal');" &
            "insert into RegistrationItems (TrackNumber, JobType, Description, Amount) values ('T100', 'T', 'G1', 300), ('T100', 'T', 'U1', 250);" &
            "insert into TestReports (Code, Name, ReportActive, Department) values ('R1', 'Biochemistry', 1, 'Lab');" &
            "insert into TestSetup (TEST_CODE, TEST_TITLE, TEST_TYPE, TEST_NORMAL_RANGE, TEST_MIN_VALUE, TEST_MAX_VALUE, TEST_REPORTS, TEST_UNIT, TestDisplayOrder) values " &
            "('G1', 'Glucose', 'Biochemistry', '3.9 - 5.6', '3.9', '5.6', 'R1', 'mmol/L', '1'), ('U1', 'Urea', 'Biochemistry', '2.5 - 7.1', '2.5', '7.1', 'R1', 'mmol/L', '2')")
    End Sub

    <Fact>
    Public Sub ResultsAreEnteredAndTheReportGenerated()
        Registered()
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_TestReportGenerate3
            form.Show()
            Part(Of TextBox)(form, "TextBoxTrackNumber").Text = "T100"
            ' Choosing the report by its code loads one grid row for each of the report's tests on
            ' the track, two here.
            Part(Of ComboBox)(form, "ComboBoxReportName").SelectedValue = "R1"
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            Assert.Equal(2, grid.Rows.Count)
            grid("EstimatedValue", 0).Value = "4.8"
            grid("EstimatedValue", 1).Value = "9.0"
            ' 9.0 is above urea's maximum of 7.1, so it turns red; 4.8 lies within glucose's 3.9
            ' to 5.6 and does not.
            Assert.Equal(Color.Red, grid("EstimatedValue", 1).Style.ForeColor)
            Assert.NotEqual(Color.Red, grid("EstimatedValue", 0).Style.ForeColor)
            Part(Of Button)(form, "ButtonGenerateReport").PerformClick()
            ' DoEvents lets the report window and any prompt finish appearing before the checks.
            Application.DoEvents()
            Assert.Empty(prompts.Messages)
            Assert.Equal("4.8 9.0", TestDatabase.Scalar("select group_concat(EstimatedValue, ' ') from (select EstimatedValue from TestResult where TrackNumber = 'T100' order by TestCode)"))
            Assert.Equal(1L, TestDatabase.Scalar("select count(*) from GeneratedReports where TrackNumber = 'T100' and ReportCode = 'R1' and ReportFormat = 'auto'"))
            Dim viewer As Report = Application.OpenForms.OfType(Of Report)().Single()
            Dim rows As DataTable = DirectCast(Part(Of Object)(viewer, "CrystalReportViewer1").ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument).Tables(0)
            ' The report rows pair each test title with the value typed into the grid, in display
            ' order.
            Assert.Equal({"Glucose 4.8", "Urea 9.0"}, rows.Rows.Cast(Of DataRow).Select(Function(r) r("Test_Title") & " " & r("EstimatedValue")))
            viewer.Close()
            ' The PDF is named from track and report name, and the picture from track and report
            ' code.
            Assert.True(File.Exists("D:/Belnelor/ERPReports/PatientReports/T100-Biochemistry.pdf"))
            Assert.True(File.Exists("D:/Belnelor/ERPReports/PatientReports/T100_R1.png"))
            ' A reason not to make a report goes to the service picked by its row header, though another row is current.
            Run(form, "DataGridView1_RowHeaderMouseClick", grid, New DataGridViewCellMouseEventArgs(-1, 1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
            grid.CurrentCell = grid("EstimatedValue", 0)
            Part(Of ComboBox)(form, "ComboBoxNotGenerateReason").Text = "Sample clotted"
            Run(form, "ButtonNonPrepareReason_Click", Nothing, EventArgs.Empty)
            ' Only U1 received the reason.
            Assert.Equal("U1", TestDatabase.Scalar("select group_concat(Description) from RegistrationItems where NonPreparationExplanation = 'Sample clotted'"))
        End Using
    End Sub
    <Fact>
    Public Sub CultureReportAndChartImagesGoWithTheReport()
        Registered()
        ' The analyser's histogram of WBC (ten points, base64) and its HbA1c peaks (time:area).
        TestDatabase.Scalar("insert into DataImportDataChart (SampleID, TrackNumber, TestName, ChartValue) values ('T100', 'T100', 'WBC', 'ChQeKDI8RlBaZA=='), ('T100', 'T100', 'A1c', '2.5:30'), ('T100', 'T100', 'A0', '1.2:12');" &
            "insert into Antibiotics (AntibioticName) values ('Amikacin'), ('Ceftriaxone'); insert into Bacteria (BacteriaName) values ('E. coli')")
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_TestReportGenerate3
            form.Show()
            Part(Of TextBox)(form, "TextBoxTrackNumber").Text = "T100"
            Part(Of ComboBox)(form, "ComboBoxReportName").SelectedValue = "R1"
            ' Ticking the culture box shows the culture panel with its antibiotic grid.
            Part(Of CheckBox)(form, "CheckBoxCulture").Checked = True
            Assert.True(Part(Of GroupBox)(form, "GroupBoxCulture").Visible)
            Part(Of ComboBox)(form, "ComboBoxBacteriaA").Text = "E. coli"
            Dim culture As DataGridView = Part(Of DataGridView)(form, "DataGridView2")
            ' Grid rows follow the antibiotic rows as inserted: Amikacin is marked S and
            ' Ceftriaxone R for the chosen bacterium in column A.
            culture("A", 0).Value = "S"
            culture("A", 1).Value = "R"
            Part(Of CheckBox)(form, "CheckBoxChart").Checked = True
            Dim images As DataTable = Shown(form, "TrackTestImages"), charts As DataTable = Nothing
            ' The form clears its tables after the report is out. Copying the images table when
            ' the GeneratedReports table is cleared with rows in it captures the chart pictures
            ' before they are gone.
            AddHandler Shown(form, "GeneratedReports").TableClearing, Sub(sender, e) If e.Table.Rows.Count > 0 Then charts = images.Copy()
            Part(Of Button)(form, "ButtonGenerateReport").PerformClick()
            Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
            Assert.Empty(prompts.Messages)
            Assert.Equal("Amikacin E. coli S|Ceftriaxone E. coli R", TestDatabase.Scalar("select group_concat(AntibioticName || ' ' || BacteriaA || ' ' || ResultA, '|') from CultureTestResult where TrackNumber = 'T100' and ReportCode = 'R1'"))
            ' The histogram and the first peak row, each drawn as a chart picture.
            Assert.Equal({"A1c", "WBC"}, charts.Rows.Cast(Of DataRow).Select(Function(r) r("ImageName").ToString()).OrderBy(Function(n) n))
            ' Each captured picture is more than 100 bytes, so a real image was drawn and not an
            ' empty entry.
            Assert.All(charts.Rows.Cast(Of DataRow), Sub(r) Assert.True(DirectCast(r("TrackImages"), Byte()).Length > 100))
            Dim chart = Part(Of DataVisualization.Charting.Chart)(form, "Chart1")
            Run(form, "ShowChart", "T100", "WBC")
            ' ShowChart draws the stored histogram of the named test into Chart1, and its X values
            ' are compared in order.
            Assert.Equal({10.0, 20, 30, 40, 50, 60, 70, 80, 90}, chart.Series(0).Points.Select(Function(p) CDbl(p.XValue)))
            Run(form, "ShowAreaChart", "T100", "#PeakArea")
            ' In the area chart, X is the time part of each peak and only points with a positive
            ' area are kept, giving 1.2 and 2.5 from the two peaks.
            Assert.Equal({1.2, 2.5}, chart.Series(0).Points.Where(Function(p) p.YValues(0) > 0).Select(Function(p) p.XValue))
        End Using
    End Sub
    <Fact>
    Public Sub TheWordReportIsFetchedFromTheFileServerAndFilledIn()
        Registered()
        ' The file server: a peer on this machine that keeps the report templates under /Images/.
        Dim port As Integer = New Random().Next(20000, 40000), asked As New List(Of String)
        Using server As New System.Net.HttpListener
            server.Prefixes.Add("http://127.0.0.1:" & port & "/")
            server.Start()
            ' Serve is armed for the first request before the settings point the program at this
            ' server.
            server.BeginGetContext(AddressOf Serve, Tuple.Create(server, asked))
            TestDatabase.Scalar("update DefaultSettingPMS set ServerName = '127.0.0.1', UploadPortNo = '" & port & "', UploadUserName = 'lab', UploadUserPassword = 'x';" &
                "update TestReports set WordFileIncluded = 1, WordFileName = 'Biochem.rtf' where Code = 'R1'")
            Directory.CreateDirectory("C:/Users/Public/Downloads")
            ' The earlier download is removed, so the content read at the end comes from this run.
            File.Delete("C:/Users/Public/Downloads/WordReportFile.doc")
            Using prompts As New Prompts(DialogResult.Yes), form As New PMS_TestReportGenerate3
                form.Show()
                Part(Of TextBox)(form, "TextBoxTrackNumber").Text = "T100"
                ' Picking the report is enough to fetch and fill the Word file; no button is
                ' pressed.
                Part(Of ComboBox)(form, "ComboBoxReportName").SelectedValue = "R1"
            End Using
        End Using
        ' The track's own document first (none yet), then the report's template, filled in.
        Assert.Equal({"/Images/T100-Biochemistry.doc", "/Images/Biochem.rtf"}, asked)
        ' Each placeholder in the template is replaced with the patient's or the track's value.
        Assert.Equal("{\rtf1 Rina Das (P1), track T100}", File.ReadAllText("C:/Users/Public/Downloads/WordReportFile.doc"))
    End Sub

    Private Shared Sub Serve(ByVal result As IAsyncResult)
        Dim state = DirectCast(result.AsyncState, Tuple(Of System.Net.HttpListener, List(Of String)))
        ' Stopping the listener completes the pending request wait. Calling EndGetContext on a
        ' stopped listener would fail, so the callback just returns.
        If Not state.Item1.IsListening Then Exit Sub
        Dim context = state.Item1.EndGetContext(result)
        state.Item2.Add(context.Request.Url.AbsolutePath)
        If context.Request.Url.AbsolutePath = "/Images/Biochem.rtf" Then
            Dim body As Byte() = Text.Encoding.ASCII.GetBytes("{\rtf1 <PatientName> (<PatientID>), track <TrackNumber>}")
            context.Response.OutputStream.Write(body, 0, body.Length)
        Else
            ' Any other path, such as the track's own document, gets 404, which the form treats as
            ' "none yet".
            context.Response.StatusCode = 404
        End If
        context.Response.Close()
        ' Re-arming after each response lets the server answer one request after another.
        state.Item1.BeginGetContext(AddressOf Serve, state)
    End Sub
    <Fact>
    Public Sub ATestWithItsLimitsAndAReportTemplateAreSaved()
        TestDatabase.Fresh()
        ' The department and the report format must exist because the setup form offers them as
        ' choices.
        TestDatabase.Scalar("insert into Department (Code, Name, Active) values ('01', 'Lab', 1); insert into PatientReportFormat (ReportFormatName, Active) values ('Biochemistry Format 1', 1)")
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_TestReportSetUp
            form.Show()
            Part(Of TextBox)(form, "TextBoxCode").Text = "R01"
            Part(Of TextBox)(form, "TextBoxName").Text = "Lipid Profile"
            Part(Of ComboBox)(form, "ComboBoxDepartment").Text = "Lab"
            Part(Of ComboBox)(form, "ComboBoxDefaultReportFormat").Text = "Biochemistry Format 1"
            Part(Of CheckBox)(form, "CheckBoxReportActive").Checked = True
            Part(Of CheckBox)(form, "CheckBoxTestNormalRange").Checked = True
            Part(Of TextBox)(form, "TextBoxNormalRange").Text = "Reference"
            Part(Of Button)(form, "btnSave").PerformClick()
            Assert.Equal({"Do you want to save?", "Saved"}, prompts.Messages)
            Assert.Equal("Lipid Profile|Lab|Biochemistry Format 1|1|1|Reference", TestDatabase.Scalar("select Name || '|' || Department || '|' || DefaultReportFormat || '|' || ReportActive || '|' || TestNormalRange || '|' || TestNormalRangeHead from TestReports where Code = 'R01'"))
            ' Listed again, and shown in full from the list.
            Assert.Equal("Lipid Profile", Part(Of DataGridView)(form, "DataGridView1")("BrandName", 0).Value)
            Assert.True(Part(Of CheckBox)(form, "CheckBoxTestNormalRange").Checked)
            ' A code that is not three characters is refused.
            Part(Of TextBox)(form, "TextBoxCode").Text = "R1"
            prompts.Messages.Clear()
            Part(Of Button)(form, "btnSave").PerformClick()
            ' The code length is checked before the confirmation, so the only message is the
            ' refusal.
            Assert.Equal({"Provide 3 digits"}, prompts.Messages)
        End Using
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_TestSetup
            form.Show()
            Part(Of TextBox)(form, "TextBoxCode").Text = "T301"
            Part(Of TextBox)(form, "TextBoxTestTitle").Text = "Hemoglobin"
            Part(Of TextBox)(form, "TextBoxTestFee").Text = "200"
            Part(Of TextBox)(form, "TextBoxTestMinValue").Text = "13"
            Part(Of TextBox)(form, "TextBoxTestMaxValue").Text = "17"
            Part(Of TextBox)(form, "TextBoxTestMinValueFemale").Text = "12"
            Part(Of TextBox)(form, "TextBoxTestMaxValueFemale").Text = "15"
            Part(Of TextBox)(form, "TextBoxReportFormatFileName").Text = "/srv/formats/HB.P01"
            ' Setting a path keeps only the file name in the box, and that name is what gets
            ' saved.
            Assert.Equal("HB.P01", Part(Of TextBox)(form, "TextBoxReportFormatFileName").Text)
            Part(Of Button)(form, "btnSave").PerformClick()
            Assert.Equal("13-17 12-15 HB.P01", TestDatabase.Scalar("select TEST_MIN_VALUE || '-' || TEST_MAX_VALUE || ' ' || TEST_MIN_VALUE_FEMALE || '-' || TEST_MAX_VALUE_FEMALE || ' ' || ReportFormatFileName from TestSetup where TEST_CODE = 'T301'"))
            ' Offered among the services under the same code.
            Part(Of Button)(form, "ButtonTestInServices").PerformClick()
            ' The test is copied into the services under its own code with service type T.
            Assert.Equal("Hemoglobin 200 T", TestDatabase.Scalar("select ServiceTitle || ' ' || ServiceFee || ' ' || ServiceType from ServiceSetup where ServiceCode = 'T301'"))
        End Using
    End Sub
    <Fact>
    Public Sub AScreeningSampleIsSavedFoundAndListed()
        TestDatabase.Fresh()
        Using prompts As New Prompts(DialogResult.Yes), form As New SCHNB_Samples
            form.Show()
            Part(Of TextBox)(form, "TextBoxSampletId").Text = "S0001"
            Part(Of TextBox)(form, "TextBoxID").Text = "7"
            Part(Of TextBox)(form, "TextBoxName").Text = "Baby of Mina"
            Part(Of TextBox)(form, "TextBoxPhone").Text = "0181111"
            Part(Of ComboBox)(form, "ComboBoxDistrict").Text = "Dhaka"
            Part(Of TextBox)(form, "TextBoxSampleCollectionFrom").Text = "City Hospital"
            Part(Of DateTimePicker)(form, "DateTimePickerSampleCollectionDate").Value = New Date(2026, 12, 10, 9, 30, 0)
            Part(Of DateTimePicker)(form, "DateTimePickerBirthDate").Value = New Date(2026, 12, 8)
            Part(Of DataGridView)(form, "DataGridView2")("Result", 0).Value = "24.5"
            ' The result typed into the grid sets the overall result combo without a further step.
            Assert.Equal("Positive", Part(Of ComboBox)(form, "ComboBoxResult").Text)
            Part(Of Button)(form, "btnSave").PerformClick()
            Assert.Equal({"Do you want to save?", "Saved"}, prompts.Messages)
            ' The stored collection date keeps both the date and the time from the picker.
            Assert.Equal("7 Baby of Mina Dhaka City Hospital 24.5 Positive 2026-12-10 09:30:00", TestDatabase.Scalar("select ID || ' ' || Name || ' ' || City || ' ' || SampleCollectionFrom || ' ' || TSHResult || ' ' || Result || ' ' || SampleCollectionDate from SCHNB_Sample_Collection where SampleID = 'S0001'"))
            ' Searched by name, picked from the list, brought back.
            Run(form, "ClearAllFields")
            ' The search matches part of the name.
            Part(Of TextBox)(form, "TextBoxSearchByName").Text = "Mina"
            Part(Of Button)(form, "ButtonSearch").PerformClick()
            Dim list As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            Assert.Equal("S0001 Baby of Mina", list("SampleID", 0).Value & " " & list("SampleName", 0).Value)
            ' A double click on row 0's header (column -1) loads that sample back into the fields
            ' and the result grid.
            Run(form, "DataGridView1_RowHeaderMouseDoubleClick", list, New DataGridViewCellMouseEventArgs(-1, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)))
            Assert.Equal("Baby of Mina|City Hospital|24.5", Part(Of TextBox)(form, "TextBoxName").Text & "|" & Part(Of TextBox)(form, "TextBoxSampleCollectionFrom").Text & "|" & Part(Of DataGridView)(form, "DataGridView2")("Result", 0).Value)
            ' The patient collection records of the days chosen.
            Dim records As DataTable = Nothing
            ' ds is the module-wide DataSet the form fills for the report. The table is created
            ' ahead of the form so that the clearing hook is attached to the table the form will
            ' use.
            If ds.Tables("CollectionRecords") Is Nothing Then ds.Tables.Add("CollectionRecords")
            AddHandler ds.Tables("CollectionRecords").TableClearing, Sub(sender, e) If e.Table.Rows.Count > 0 Then records = e.Table.Copy()
            Part(Of DateTimePicker)(form, "DateTimePickerDateFrom").Value = New Date(2026, 12, 1)
            Part(Of DateTimePicker)(form, "DateTimePickerDateTo").Value = New Date(2026, 12, 14)
            Part(Of Button)(form, "ButtonPatientCollectionRecords").PerformClick()
            Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
            Assert.Equal({"S0001"}, records.Rows.Cast(Of DataRow).Select(Function(r) r("SampleID").ToString()))
        End Using
    End Sub
    ''' <summary>Reports of T100, T101 and T102 generated on 14 December, in the Lab; a supervisor doctor and a footer.</summary>
    Private Shared Sub Generated()
        Registered()
        ' ReportGeneration = 1 marks T100's existing items as reported, so T103's collected
        ' glucose stays the one item without a report.
        TestDatabase.Scalar("insert into Department (Code, Name, Active) values ('01', 'Lab', 1); update TestReports set Department = 'Lab'; update RegistrationItems set ReportGeneration = 1;" &
            "insert into Patient (PatientId, PatientName) values ('P2', 'Karim'), ('P3', 'Lina');" &
            "insert into Registration (TrackNumber, PatientID, TrackDate, PatientTrackAge) values ('T101', 'P2', '2026-12-14 09:10:00', '040'), ('T102', 'P3', '2026-12-14 09:20:00', '028'), ('T103', 'P3', '2026-12-14 09:30:00', '028');" &
            "insert into RegistrationItems (TrackNumber, JobType, Description, Amount, SampleCollection, SampleCollectionDateTime) values ('T103', 'T', 'G1', 300, 'Collected', '2026-12-14 09:40:00');" &
            "insert into GeneratedReports (ReportCode, TrackNumber, PatientID, ReportFormat, PF_ReportDateTime, PF_Findings, PF_Comments) values " &
            "('R1', 'T100', 'P1', 'auto', '2026-12-14 10:00:00', '.', '.'), ('R1', 'T101', 'P2', 'auto', '2026-12-14 10:05:00', '.', '.'), ('R1', 'T102', 'P3', 'auto', '2026-12-14 10:10:00', '.', '.');" &
            "insert into DoctorSetup (DOCTOR_CODE, Doctor_Name, Doctor_Status, Doctor_Department, DoctorActive, IsDiagnosticReportSupervisor) values ('D2', 'Dr Sen', 'Internal', 'Lab', 1, 1);" &
            "insert into GeneratedReportPredefinedValue (Code, Title, PredefinedField, PredefinedValue) values ('F1', 'Dr Sen', 'Footer', 'Dr Sen, Pathologist')")
    End Sub

    <Fact>
    Public Sub ReportsAreApprovedTransferredAndRejected()
        Generated()
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_TestReportStatus
            form.Show()
            Part(Of ComboBox)(form, "ComboBoxDepartment").Text = "Lab"
            Part(Of DateTimePicker)(form, "DTPFrom").Value = New Date(2026, 12, 14)
            Part(Of DateTimePicker)(form, "DTPTo").Value = New Date(2026, 12, 14)
            Part(Of Button)(form, "ButtonShow").PerformClick()
            Dim list As DataGridView = Part(Of DataGridView)(form, "DataGridView2")
            ' The list is in track order, so rows 0 to 2 are T100 to T102.
            Assert.Equal({"T100 Rina Das", "T101 Karim", "T102 Lina"}, list.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("TrackNumber").Value & " " & r.Cells("PatientName").Value))
            ' T100 approved with Dr Sen's footer.
            Part(Of ComboBox)(form, "ComboBoxDoctor").SelectedValue = "Dr Sen"
            list("SelectRec", 0).Value = True
            Part(Of Button)(form, "ButtonReportApproved").PerformClick()
            ' T101 transferred to Dr Sen.
            Part(Of ComboBox)(form, "ComboBoxTransferTo").Text = "Dr Sen (Internal)"
            list("SelectRec", 1).Value = True
            Part(Of Button)(form, "ButtonTransfered").PerformClick()
            ' T102 rejected, with a comment and a status note that is kept for later.
            Part(Of ComboBox)(form, "ComboBoxStatusNote").Text = "Hemolysed sample"
            ' Adding the status note first asks to save it and keeps it as a reusable item value.
            ' That prompt is the third expected message.
            Part(Of Button)(form, "ButtonAddStatusNote").PerformClick()
            Part(Of RichTextBox)(form, "RichTextBoxComments").Text = "Repeat the test"
            list("SelectRec", 2).Value = True
            Part(Of Button)(form, "ButtonRejected").PerformClick()
            Assert.Equal({"Do you want to approve?", "Do you want to transfer?", "Do you want to Save?", "Do you want to reject?"}, prompts.Messages)
            ' Each row reads: track, status, the footer or else the status note, then the transfer
            ' target.
            Assert.Equal("T100 Approved F1 |T101 Transfered  D2|T102 Rejected Hemolysed sample ", TestDatabase.Scalar("select group_concat(TrackNumber || ' ' || ReportStatus || ' ' || coalesce(ReportFooter, StatusNote) || ' ' || TransferTo, '|') from (select * from GeneratedReports order by TrackNumber)"))
            Assert.Contains("Repeat the test", CStr(TestDatabase.Scalar("select PF_Comments from GeneratedReports where TrackNumber = 'T102'")))
            Assert.Equal(1L, TestDatabase.Scalar("select count(*) from AlnoLiaItemValues where ItemName = 'DiagnosticReportStatusNote' and ItemValue = 'Hemolysed sample'"))
            ' The list again, then only the rejected ones.
            Assert.Equal({"Approved", "Transfered", "Rejected"}, list.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("ReportStatus").Value.ToString()))
            Part(Of Button)(form, "ButtonShowRejected").PerformClick()
            ' The rejected filter hides the other rows instead of reloading, so only visible rows
            ' are counted.
            Assert.Equal({"T102"}, list.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Visible).Select(Function(r) r.Cells("TrackNumber").Value.ToString()))
            ' The reports not generated yet: T103's glucose.
            Dim pending As DataTable = PickFirst(Sub() Part(Of Button)(form, "ButtonNonGeneratedReports").PerformClick())
            ' Picking the first row of the pending search list fills the form's track number box.
            Assert.Equal("T103 Glucose", pending.Rows(0)("TrackNumber") & " " & pending.Rows(0)("Tests"))
            Assert.Equal("T103", Part(Of TextBox)(form, "TextBoxTrackNo").Text)
            ' A report without comments, opened after T102's, shows none (its approval would store them).
            TestDatabase.Scalar("update GeneratedReports set PF_Comments = null where TrackNumber = 'T101'")
            ' T102's row (index 2) is opened first, so its comments fill the box. Opening T101
            ' (index 1) next must clear them, not leave T102's.
            Run(form, "DataGridView2_CellContentClick", list, New DataGridViewCellEventArgs(1, 2))
            Run(form, "DataGridView2_CellContentClick", list, New DataGridViewCellEventArgs(1, 1))
            Assert.Equal("", Part(Of RichTextBox)(form, "RichTextBoxComments").Text)
        End Using
    End Sub
    <Fact>
    Public Sub ApprovedReportsAreListedPrintedAndDelivered()
        Generated()
        TestDatabase.Scalar("update GeneratedReports set ReportStatus = 'Approved', StatusOn = '2026-12-14 11:00:00' where TrackNumber in ('T100', 'T101');" &
            "update Registration set TotalRegistrationCharge = 550, TotalPayment = 500 where TrackNumber = 'T100'")
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_ReportDeliveryOnApproval
            form.Show()
            Part(Of DateTimePicker)(form, "DTPFrom").Value = New Date(2026, 12, 14)
            Part(Of DateTimePicker)(form, "DTPTo").Value = New Date(2026, 12, 14)
            Part(Of Button)(form, "ButtonShowRecords").PerformClick()
            Dim list As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' The due amount is the registration charge less the payment: 550 - 500 = 50 for T100,
            ' and 0 where nothing was set.
            Assert.Equal({"T100 Rina Das Biochemistry 50", "T101 Karim Biochemistry 0"}, list.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("TrackNumber").Value & " " & r.Cells("PatientName").Value & " " & r.Cells("ReportName").Value & " " & r.Cells("DueAmount").Value))
            ' The list printed (to the preview): both rows go on the page.
            Dim document = Part(Of Printing.PrintDocument)(form, "PrintDocument1")
            ' The preview controller renders the pages without a printer. The private PrintRow
            ' counter then shows how many list rows reached the page.
            document.PrintController = New Printing.PreviewPrintController
            document.Print()
            Assert.Equal(2, CInt(form.GetType().GetField("PrintRow", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form)))
            ' T100 handed over with a note.
            Part(Of ComboBox)(form, "ComboBoxReportRemarks").Text = "Given to the patient"
            list("SelectedRecord", 0).Value = True
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Assert.Equal({"Do you want to deliver?", "Delivered"}, prompts.Messages)
            Assert.Equal("1 Given to the patient admin", TestDatabase.Scalar("select ReportDeliveryStatus || ' ' || ReportDeliveryNote || ' ' || ReportDeliveryBy from GeneratedReports where TrackNumber = 'T100'"))
            ' Delivered reports drop out of the reloaded list.
            Assert.Equal({"T101"}, list.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("TrackNumber").Value.ToString()))
            ' Nothing ticked: nothing delivered.
            prompts.Messages.Clear()
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Assert.Equal({"Select Report"}, prompts.Messages)
        End Using
    End Sub
    <Fact>
    Public Sub TheReportFilterFindsTracksAndShowsReportsAndLists()
        Generated()
        ' Field3 holds the track, Field1 the rack position, Field5 the value and Field10 the test,
        ' as the later list columns show.
        TestDatabase.Scalar("insert into DataImportData (DataFrom, Field1, Field3, Field5, Field10, EntryOn) values ('Cobas', 'A1', 'T100', '4.8', 'Glucose', '2026-12-14 08:00:00'), ('Cobas', 'A1', 'T100', '9.0', 'Urea', '2026-12-14 08:01:00')")
        ' Opened as Main's "Report Filter" item does; the licence check of its Show button is not passed through.
        Using prompts As New Prompts(DialogResult.Yes), form As New FilterPathologyReport
            form.Show()
            Part(Of DateTimePicker)(form, "DTPFrom").Value = New Date(2026, 12, 14)
            Part(Of DateTimePicker)(form, "DTPTo").Value = New Date(2026, 12, 14)
            ' By sample collection date (the form's choice): only T103's sample was collected.
            Part(Of Button)(form, "ButtonLoadTrackNumbers").PerformClick()
            Dim tracks As ComboBox = Part(Of ComboBox)(form, "ComboBoxTrackNumber")
            Assert.Equal({"T103 Lina"}, tracks.Items.Cast(Of Object).Select(Function(i) i.ToString()))
            ' By registration date.
            Part(Of RadioButton)(form, "RadioButtonTrackDate").Checked = True
            Part(Of Button)(form, "ButtonLoadTrackNumbers").PerformClick()
            ' By registration date all four tracks of the day appear, each as track and patient
            ' name.
            Assert.Equal({"T100 Rina Das", "T101 Karim", "T102 Lina", "T103 Lina"}, tracks.Items.Cast(Of Object).Select(Function(i) i.ToString()))
            ' By track number: its generated reports.
            Part(Of TextBox)(form, "TextBoxTrackNumber").Text = "T100"
            ' Typing a track number selects the matching combo entry and loads its generated
            ' reports, each shown as report name "#" format.
            Assert.Equal("T100 Rina Das", tracks.Text)
            Assert.Equal("Biochemistry # auto", Part(Of ComboBox)(form, "ComboBoxReportName").Text)
            ' The generated report, shown and written as a PDF.
            Run(form, "PrintPreviewPathologyReport", "T100", "R1", "auto", False)
            Assert.Single(Application.OpenForms.OfType(Of Report)())
            Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
            Part(Of Button)(form, "ButtonExportPDF").PerformClick()
            Assert.True(File.Exists("D:/Belnelor/ERPReports/PatientReports/T100-Biochemistry.pdf"))
            ' The lists it offers: analyser results by sample, and the samples collected.
            Dim lis As DataTable = PickFirst(Sub() Part(Of Button)(form, "ButtonLISSampleTest").PerformClick())
            Assert.Equal("T100 A1 Cobas Glucose, Urea", lis.Rows(0)("TrackNumber") & " " & lis.Rows(0)("RackPosition") & " " & lis.Rows(0)("Machine") & " " & lis.Rows(0)("Tests"))
            Dim collected As DataTable = PickFirst(Sub() Part(Of Button)(form, "ButtonSampleCollection").PerformClick())
            Assert.Equal({"T103 Glucose Collected"}, collected.Rows.Cast(Of DataRow).Select(Function(r) r("TrackNumber") & " " & r("Test") & " " & r("SampleCollection")))
            ' The export confirmation is the only message of the whole test.
            Assert.Equal({"Exported to D:\Belnelor\ERPReports\PatientReports\"}, prompts.Messages)
        End Using
    End Sub
    <Fact>
    Public Sub TheFirstResultEntryFormSavesAndShowsTheReport()
        Registered()
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_TestReportGenerate
            form.Show()
            Part(Of TextBox)(form, "TextBoxTrackNumber").Text = "T100"
            Assert.Equal("Rina Das", Part(Of TextBox)(form, "TextBoxPatientName").Text)
            Part(Of ComboBox)(form, "ComboBoxReportName").SelectedValue = "R1"
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            Assert.Equal({"Glucose", "Urea"}, grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("TestName").Value.ToString()))
            grid("EstimatedValue", 0).Value = "3.1"
            grid("EstimatedValue", 1).Value = "5.0"
            ' 3.1 is below glucose's minimum of 3.9, so it turns red.
            Assert.Equal(Color.Red, grid("EstimatedValue", 0).Style.ForeColor)
            Part(Of RichTextBox)(form, "RichTextBoxComments").Text = "Low glucose"
            Part(Of Button)(form, "ButtonGenerateReport").PerformClick()
            Assert.Empty(prompts.Messages)
            Assert.Equal("3.1 5.0", TestDatabase.Scalar("select group_concat(EstimatedValue, ' ') from (select EstimatedValue from TestResult where TrackNumber = 'T100' order by TestCode)"))
            Assert.Contains("Low glucose", CStr(TestDatabase.Scalar("select PF_Comments from GeneratedReports where TrackNumber = 'T100' and ReportCode = 'R1' and ReportFormat = 'auto'")))
            ' Generating marks both of the track's items as reported.
            Assert.Equal(2L, TestDatabase.Scalar("select count(*) from RegistrationItems where TrackNumber = 'T100' and ReportGeneration = 1"))
            Assert.Single(Application.OpenForms.OfType(Of Report)())
            Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
            ' An approved report stays as it is.
            TestDatabase.Scalar("update GeneratedReports set ReportStatus = 'Approved'")
            Part(Of Button)(form, "ButtonGenerateReport").PerformClick()
            ' The regenerated attempt is refused before anything is changed.
            Assert.Equal({"Report already approved, you can not modify"}, prompts.Messages)
        End Using
    End Sub
    <Fact>
    Public Sub AReportIsMadeForAnyAnalyserSampleID()
        Registered()
        ' Sample 88001 from the analyser on 14 December, not a registered track; the patient's ID came with it.
        TestDatabase.Scalar("insert into DataImportData (DataFrom, Field1, Field2, Field3, Field5, Field10, EntryOn) values ('Cobas', 'B2', 'P1', '88001', '6.2', 'Glucose', '2026-12-14 08:00:00'), ('Cobas', 'B2', 'P1', '88001', '4.0', 'Urea', '2026-12-14 08:01:00'), ('Cobas', 'B3', 'P1', '88001', '9.9', 'Glucose', '2026-12-13 08:00:00')")
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_TestReportGenerateAnyID
            form.Show()
            ' Only analyser rows from the picker's day are loaded, so the B3 glucose from the day
            ' before does not appear.
            Part(Of DateTimePicker)(form, "DateTimePickerSampleDate").Value = New Date(2026, 12, 14, 8, 0, 0)
            Part(Of TextBox)(form, "TextBoxSampleID").Text = "88001"
            ' The LIS data of that day, and the patient it named.
            Dim lis As DataGridView = Part(Of DataGridView)(form, "DataGridView3")
            Assert.Equal({"Glucose 6.2 Cobas", "Urea 4.0 Cobas"}, lis.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("field10").Value & " " & r.Cells("field5").Value & " " & r.Cells("DataFrom").Value))
            ' The patient is found through the patient ID that came in Field2 with the sample.
            Assert.Equal("Rina Das", Part(Of TextBox)(form, "TextBoxPatientName").Text)
            ' The report's tests take the analyser's results; one is typed over.
            Part(Of ComboBox)(form, "ComboBoxReportName").SelectedValue = "R1"
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            Assert.Equal({"Glucose 6.2", "Urea 4.0"}, grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("TestName").Value & " " & r.Cells("EstimatedValue").Value))
            ' The analyser's 6.2 is above glucose's maximum of 5.6, so it turns red as soon as it
            ' fills the grid.
            Assert.Equal(Color.Red, grid("EstimatedValue", 0).Style.ForeColor)
            grid("EstimatedValue", 1).Value = "4.1"
            Dim rows As DataTable = Nothing
            ' The module-wide ds table is created ahead of time so the clearing hook captures the
            ' report rows before the form clears them.
            If ds.Tables("GeneratedReports") Is Nothing Then ds.Tables.Add("GeneratedReports")
            AddHandler ds.Tables("GeneratedReports").TableClearing, Sub(sender, e) If e.Table.Rows.Count > 0 Then rows = e.Table.Copy()
            Part(Of Button)(form, "ButtonGenerateReport").PerformClick()
            Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
            Assert.Empty(prompts.Messages)
            ' Results are stored under the sample ID in place of a track number, with the typed
            ' 4.1 replacing the analyser's 4.0.
            Assert.Equal("6.2 4.1", TestDatabase.Scalar("select group_concat(EstimatedValue, ' ') from (select EstimatedValue from TestResult where TrackNumber = '88001' order by TestCode)"))
            ' spPathologyReportAnyID: the sample's report of that day, with its patient.
            Assert.Equal({"88001 Rina Das Glucose 6.2", "88001 Rina Das Urea 4.1"}, rows.Rows.Cast(Of DataRow).Select(Function(r) r("TrackNumber") & " " & r("PatientName") & " " & r("Test_Title") & " " & r("EstimatedValue")))
        End Using
    End Sub
    <Fact>
    Public Sub TheReportFilterPrintsAReportOfOneTestFormat()
        Registered()
        ' A report in the format of test G1 (not "auto"): its heading part and findings, printed as rich text.
        TestDatabase.Scalar("update TestReports set PatientDemographyPart = '{\rtf1 Name: <PatientName>\par}';" &
            "update RegistrationItems set AppointmentDate = '2026-12-14 09:00:00'; update Patient set PatientAddressLine1 = 'Road 1';" &
            "insert into GeneratedReports (ReportCode, TrackNumber, PatientID, ReportFormat, PF_ReportDateTime, PF_Findings, ServiceList, Head1, Head2) values ('R1', 'T100', 'P1', 'G1', '2026-12-14 10:00:00', '{\rtf1 Glucose high\par}', '', '', '')")
        Using prompts As New Prompts(DialogResult.Yes), form As New FilterPathologyReport
            form.Show()
            Run(form, "PrintPreviewPathologyReport", "T100", "R1", "G1", False)
            Dim report As RichTextBox = DirectCast(form.GetType().GetField("eRtbReport", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), RichTextBox)
            ' The filled heading comes first, and the findings follow it after whitespace.
            Assert.Matches("^Name: Rina Das\s+Glucose high", report.Text)
            Dim document = Part(Of Printing.PrintDocument)(form, "PrintDocument1")
            document.PrintController = New Printing.PreviewPrintController
            document.Print()
            ' checkPrint counts the characters printed so far. It equals the text length once
            ' printing has reached the end of the rich text.
            Assert.Equal(report.TextLength, CInt(form.GetType().GetField("checkPrint", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form)))
            Assert.Empty(prompts.Messages)
            Application.OpenForms.OfType(Of PrintPreviewDialog)().ToList().ForEach(Sub(f) f.Close())
            ' A patient without a second phone number gets the report as well.
            TestDatabase.Scalar("update Patient set PatientPhone2 = null")
            Run(form, "PrintPreviewPathologyReport", "T100", "R1", "G1", False)
            Assert.Empty(prompts.Messages)
            Assert.Matches("^Name: Rina Das\s+Glucose high", report.Text)
            Application.OpenForms.OfType(Of PrintPreviewDialog)().ToList().ForEach(Sub(f) f.Close())
        End Using
    End Sub
    <Fact>
    Public Sub ReportsNotApprovedRejectedTransferredAndPendingAreListed()
        Generated()
        TestDatabase.Scalar("update GeneratedReports set ReportStatus = 'Rejected' where TrackNumber = 'T101'; update GeneratedReports set ReportStatus = 'Transfered' where TrackNumber = 'T102'")
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_TestReportGenerate3
            form.Show()
            Part(Of ComboBox)(form, "ComboBoxDepartment").Text = "Lab"
            Part(Of DateTimePicker)(form, "DateTimePickerDateFrom").Value = New Date(2026, 12, 14)
            Part(Of DateTimePicker)(form, "DateTimePickerDateTo").Value = New Date(2026, 12, 14)
            ' Each list is opened through its button, and the first cell of its first row is
            ' returned.
            Dim First As Func(Of String, String) = Function(button) PickFirst(Sub() Part(Of Button)(form, button).PerformClick()).Rows(0)(0).ToString()
            ' Each status list shows its one matching track. Pending shows T103, which has an item
            ' but no generated report.
            Assert.Equal({"T100", "T101", "T102", "T103"}, {First("ButtonNotApproved"), First("ButtonRejected"), First("ButtonTransferred"), First("ButtonPendingReports")})
            Dim details As DataTable = PickFirst(Sub() Part(Of Button)(form, "ButtonPending").PerformClick())
            Assert.Equal("T103 Glucose Collected", details.Rows(0)("TrackNumber") & " " & details.Rows(0)("TestTitle") & " " & details.Rows(0)("SampleCollection"))
            ' The pending list: T103's sample, collected long ago, waits red.
            Part(Of Button)(form, "ButtonRefreshPendingList").PerformClick()
            Dim pending As DataGridView = Part(Of DataGridView)(form, "DataGridView4")
            Assert.Equal("T103 09:40", pending("PendingTrack", 0).Value & " " & pending("LabSampleCollectionTime", 0).Value)
            ' T103's collection time shows as hours and minutes, and that cell's background is
            ' red.
            Assert.Equal(Color.Red, pending("LabSampleCollectionTime", 0).Style.BackColor)
            Assert.Empty(prompts.Messages)
        End Using
        ' Without a report name the procedure lists item by item, as the report filter shows it.
        Using form As New FilterPathologyReport
            form.Show()
            Part(Of DateTimePicker)(form, "DTPFrom").Value = New Date(2026, 12, 14)
            Part(Of DateTimePicker)(form, "DTPTo").Value = New Date(2026, 12, 14)
            ' This form runs without Prompts, so any message box would stop the test.
            Dim items As DataTable = PickFirst(Sub() Part(Of Button)(form, "ButtonNonGeneratedReports").PerformClick())
            Assert.Equal({"T103 Glucose Lab"}, items.Rows.Cast(Of DataRow).Select(Function(r) r("TrackNumber") & " " & r("TestTitle") & " " & r("Department")))
        End Using
    End Sub
    <Fact>
    Public Sub NoReportIsMadeWhenTheWbcCountsMissOrTheReportIsApproved()
        Registered()
        TestDatabase.Scalar("insert into TestReports (Code, Name, ReportActive) values ('R2', 'CBC', 1);" &
            "insert into TestSetup (TEST_CODE, TEST_TITLE, TEST_REPORTS, TestDisplayOrder) values ('N1', 'Neutrophils', 'R2', '1'), ('L1', 'Lymphocytes', 'R2', '2');" &
            "insert into RegistrationItems (TrackNumber, JobType, Description) values ('T100', 'T', 'N1'), ('T100', 'T', 'L1');" &
            "insert into GeneratedReports (ReportCode, TrackNumber, PatientID, ReportFormat, ReportStatus, PF_StudyName1, PF_StudyName2, PF_Dose1, PF_Findings, CommentsHead, PF_Comments, PF_ReportDateTime, CultureReport, DoubleImagePerRow) " &
            "values ('R1', 'T100', 'P1', 'auto', 'Approved', '{\rtf1 .}', '{\rtf1 .}', '{\rtf1 .}', '{\rtf1 .}', '{\rtf1 .}', '{\rtf1 .}', '2026-12-14 10:00:00', 0, 0)")
        ' Prompts is given No, so the user declines the WBC question and generation stops there.
        Using prompts As New Prompts(DialogResult.No), form As New PMS_TestReportGenerate3
            form.Show()
            Part(Of TextBox)(form, "TextBoxTrackNumber").Text = "T100"
            ' The differential adds up to 90 %, not 100: the user stops.
            Part(Of ComboBox)(form, "ComboBoxReportName").SelectedValue = "R2"
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' 60 + 30 = 90, short of 100, which raises the WBC question.
            grid("EstimatedValue", 0).Value = "60"
            grid("EstimatedValue", 1).Value = "30"
            Part(Of Button)(form, "ButtonGenerateReport").PerformClick()
            ' Biochemistry is approved already: it is not made again.
            Part(Of ComboBox)(form, "ComboBoxReportName").SelectedValue = "R1"
            Part(Of Button)(form, "ButtonGenerateReport").PerformClick()
            Assert.Equal({"Check WBC Profile Value! Continue?", "Report already approved, you can not modify"}, prompts.Messages)
            ' Neither attempt saved a result: the first was stopped by the user, the second by the
            ' approval.
            Assert.Equal(0L, TestDatabase.Scalar("select count(*) from TestResult"))
            Assert.Equal("Approved", TestDatabase.Scalar("select group_concat(ReportStatus) from GeneratedReports"))
            ' No report window opened.
            Assert.Empty(Application.OpenForms.OfType(Of Report)())
        End Using
    End Sub
End Class
