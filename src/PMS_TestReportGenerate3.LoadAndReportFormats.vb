' Fills the report-entry form's lookup lists, grids and settings from the database when it opens,
' then loads one Crystal report template picked by format name. Each lookup follows the same
' pattern: set SqlText, build a new OleDbCommand on the shared Conn, assign it to the shared da,
' clear any existing table of that name in dsTestReportGenerate, Fill it, then bind it with
' PopulateComboV2. Order matters: the user's department restricts the department list, and
' LoadReport runs only after the format combo is filled and the settings row is read. LoadReport
' maps an exact format name to one report document field and its .rpt file.
#Region "Imports"

Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.IO
Imports i00SpellCheck
Imports HL7Messaging
Imports System.Threading.Thread
Imports AlnoLia.CImageFreehand
Imports CrystalDecisions.Shared
Imports System.Drawing.Imaging
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports System.Drawing.Text

#End Region

Partial Public Class PMS_TestReportGenerate3

    Inherits System.Windows.Forms.Form

#Region "Form Load Event"
    ''' <summary>
    ''' All load steps share one Try, so the first failing query or lookup stops every later step,
    ''' and only the message is shown.
    ''' </summary>
    Private Sub PMS_TestReportGenerate3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' The wait cursor is set back to Default either at the end of the settings section or
            ' in the Catch block.
            Cursor = Cursors.WaitCursor
            LabelServiceCode.Text = ""

            ' The output folder is a fixed path on drive D, and CreateDirectory also creates any
            ' missing parent folders.
            If Directory.Exists("D:\Belnelor\ERPReports\PatientReports\") = False Then
                Directory.CreateDirectory("D:\Belnelor\ERPReports\PatientReports\")
            End If


            '***** Fill ReportFormat
            SqlText = "select ReportFormatName from PatientReportFormat Where Active=1"

            ' cmd and da are shared fields, so assigning SelectCommand just before each Fill is
            ' what decides which query fills which named table.
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            'data.fill clear
            If dsTestReportGenerate.Tables("ReportFormatName") IsNot Nothing Then
                ' Fill adds rows to an existing table, so clearing first keeps a second load from
                ' stacking duplicate rows.
                dsTestReportGenerate.Tables("ReportFormatName").Clear
            End If

            da.Fill(dsTestReportGenerate, "ReportFormatName")

            If dsTestReportGenerate.Tables("ReportFormatName").Rows.Count > 0 Then
                ' The combo is bound only when at least one active format exists; otherwise it
                ' keeps its current items, and LoadReport later receives its text as it stands.
                PopulateComboV2(ComboBoxReportFormat, dsTestReportGenerate.Tables("ReportFormatName"), "ReportFormatName", "ReportFormatName")
            End If


            '******get user department
            Dim UserDepartment As String = GetSingleData("Members", "MemberDepartment", "select MemberDepartment from Members where LoginName ='" & Replace(UserName, "'", "''") & "'")

            '***** Fill ReportName
            SqlText = "select '' as Code, '' as Name union all select Code,Name from TestReports Where ReportActive=1"

            ' The UNION ALL puts a blank Code and Name row first, so the report name list can show
            ' no selection; UserDepartment was looked up by login name with single quotes doubled.
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            'data.fill clear
            If dsTestReportGenerate.Tables("TestReportsTemplate") IsNot Nothing Then
                dsTestReportGenerate.Tables("TestReportsTemplate").Clear
            End If

            da.Fill(dsTestReportGenerate, "TestReportsTemplate")

            If dsTestReportGenerate.Tables("TestReportsTemplate").Rows.Count > 0 Then
                ' Name is what the user sees and Code is the bound value.
                PopulateComboV2(ComboBoxReportName, dsTestReportGenerate.Tables("TestReportsTemplate"), "Name", "Code")
            End If

            '***** Fill Department
            SqlText = "Select '' as DepartmentName Union select [Name] as DepartmentName from Department where Active=1"

            ' A non-empty department value replaces the default query, which was all active
            ' departments plus a blank row (UNION also drops duplicate names). The value may be
            ' comma separated: quotes are doubled first, then each comma becomes
            ' quote-comma-quote, so "Lab,Xray" gives in ('Lab','Xray'). This branch has no blank
            ' row and no Active filter.
            If UserDepartment <> "" Then
                SqlText = "select [Name] as DepartmentName from Department Where [Name] in ('" & UserDepartment.Replace("'", "''").Replace(",", "','") & "')"
            End If


            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            'data.fill clear
            If dsTestReportGenerate.Tables("GenRepDepartment") IsNot Nothing Then
                dsTestReportGenerate.Tables("GenRepDepartment").Clear
            End If

            da.Fill(dsTestReportGenerate, "GenRepDepartment")

            If dsTestReportGenerate.Tables("GenRepDepartment").Rows.Count > 0 Then
                PopulateComboV2(ComboBoxDepartment, dsTestReportGenerate.Tables("GenRepDepartment"), "DepartmentName", "DepartmentName")
            End If

            ' The footer combo is filled by its own helper rather than the shared pattern here.
            PopulatePMS_GeneratedReport_Footer(ComboBoxGeneratedReportFooter)

            '***** Fill DoctorReference
            SqlText = "select '-' as DOCTOR_CODE, '' as Reference union select DOCTOR_CODE, DOCTOR_NAME + ' (' + DOCTOR_STATUS + ')' as Reference from DoctorSetup"

            ' The first row pairs the code '-' with an empty label, and each doctor row shows name
            ' then status in brackets.
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            'data.fill clear
            If dsTestReportGenerate.Tables("DoctorReferenceGR") IsNot Nothing Then
                dsTestReportGenerate.Tables("DoctorReferenceGR").Clear
            End If

            da.Fill(dsTestReportGenerate, "DoctorReferenceGR")
            ' Unlike the other lists, this one is bound without checking the row count.
            PopulateComboV2(ComboBoxRefferedBy, dsTestReportGenerate.Tables("DoctorReferenceGR"), "Reference", "DOCTOR_CODE")
            ' Clearing the text leaves no doctor shown as chosen when the form opens.
            ComboBoxRefferedBy.Text = ""

            ComboBoxReportName.Focus()

            '***** Fill TestResult Combo
            GenerateComoboTestResults()

            ' Each combo is sized to the width of a grid column, so a missing column name throws
            ' here and ends the load through the Catch.
            ComboBoxTestResults.Width = DataGridView1.Columns("EstimatedValue").Width
            ComboBoxTestComments.Width = DataGridView1.Columns("TestDate").Width

            '***** Load Bacteria
            SqlText = "select '' as BacteriaName union select distinct BacteriaName from Bacteria"

            ' One query fills three separate tables so that each bacteria combo gets its own
            ' table; each starts with a blank row from the union.
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            'data.fill clear
            If dsTestReportGenerate.Tables("BacteriaA") IsNot Nothing Then
                dsTestReportGenerate.Tables("BacteriaA").Clear
            End If

            da.Fill(dsTestReportGenerate, "BacteriaA")

            If dsTestReportGenerate.Tables("BacteriaB") IsNot Nothing Then
                dsTestReportGenerate.Tables("BacteriaB").Clear
            End If

            da.Fill(dsTestReportGenerate, "BacteriaB")

            If dsTestReportGenerate.Tables("BacteriaC") IsNot Nothing Then
                dsTestReportGenerate.Tables("BacteriaC").Clear
            End If

            da.Fill(dsTestReportGenerate, "BacteriaC")

            ' Three combos share the same display and value column because each list holds only
            ' names.
            PopulateComboV2(ComboBoxBacteriaA, dsTestReportGenerate.Tables("BacteriaA"), "BacteriaName", "BacteriaName")

            PopulateComboV2(ComboBoxBacteriaB, dsTestReportGenerate.Tables("BacteriaB"), "BacteriaName", "BacteriaName")

            PopulateComboV2(ComboBoxBacteriaC, dsTestReportGenerate.Tables("BacteriaC"), "BacteriaName", "BacteriaName")

            '***** Load Antibiotics
            LoadAntibiotics()

            '***** Upload Credential
            SqlText = "select top 1 ServerName, UploadPortNo, UploadUserName, UploadUserPassword, coalesce(TestResultWBCProfileAutoCal,0) as TestResultWBCProfileAutoCal, coalesce(TestResultAutoFormat,0) as TestResultAutoFormat, coalesce(SpellCheck,0) as SpellCheck,coalesce(TestResultWBCProfile3Parts,0) as TestResultWBCProfile3Parts, coalesce(SampleCollectionCheck,0) as SampleCollectionCheck from DefaultSettingPMS"

            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            'data.fill clear
            If dsTestReportGenerate.Tables("UploadCredential") IsNot Nothing Then
                dsTestReportGenerate.Tables("UploadCredential").Clear
            End If

            da.Fill(dsTestReportGenerate, "UploadCredential")

            ' Rows(0) throws if DefaultSettingPMS has no row. The Catch below then shows the
            ' message and skips the rest of the load, including the report template and remarks.
            ' The boolean settings are coalesced to 0, so a null setting is read as off.
            CheckBoxSpellCheck.Checked = CBool(dsTestReportGenerate.Tables("UploadCredential").Rows(0)("SpellCheck"))
            ' These two settings go to form fields, not controls, and are read only after the
            ' settings table has been filled.
            TestResultWBCProfile3Parts = CBool(dsTestReportGenerate.Tables("UploadCredential").Rows(0)("TestResultWBCProfile3Parts"))
            SampleCollectionCheck = CBool(dsTestReportGenerate.Tables("UploadCredential").Rows(0)("SampleCollectionCheck"))

            ' Spell checking is switched on for the four rich text boxes only when the setting is
            ' on; nothing here turns it off.
            If CheckBoxSpellCheck.Checked Then
                SpellCheckFormExtension.EnableSpellCheck(rtb)
                SpellCheckFormExtension.EnableSpellCheck(RichTextBoxFindings)
                SpellCheckFormExtension.EnableSpellCheck(RichTextBoxComments)
                SpellCheckFormExtension.EnableSpellCheck(RichTextBoxClinicalHistory)
            End If


            CheckBoxWBCProfileAutoCal.Checked = CBool(dsTestReportGenerate.Tables("UploadCredential").Rows(0)("TestResultWBCProfileAutoCal"))
            CheckBoxTestResultAutoFormat.Checked = CBool(dsTestReportGenerate.Tables("UploadCredential").Rows(0)("TestResultAutoFormat"))

            ' The monocyte label starts empty.
            LabelMonocyte.Text = ""
            WindowState = FormWindowState.Maximized
            ' The cursor is restored before the report template, department default and remarks
            ' are loaded, so those steps run under the normal cursor.
            Cursor = Cursors.Default

            '***** Load Report
            LoadReport(ComboBoxReportFormat.Text)

            ' Only the first of a comma-separated department list becomes the default, trimmed, so
            ' "Lab, Xray" selects "Lab"; an empty value splits to one empty string and leaves the
            ' text blank.
            ComboBoxDepartment.Text = UserDepartment.Split(","c)(0).Trim

            ' The not-generated reasons list is filled by a helper keyed on that setting name.
            LoadItems(ComboBoxNotGenerateReason, "DiagnosticReportNotGenerateReason")


            SqlText = "select TestRemarks from TestRemarksSetup"

            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            'data.fill clear
            If dsTestReportGenerate.Tables("TestRemarks") IsNot Nothing Then
                dsTestReportGenerate.Tables("TestRemarks").Clear
            End If
            da.Fill(dsTestReportGenerate, "TestRemarks")

            ' Remarks are added to ListBoxRemarks in row order without clearing the list box
            ' first; only the dataset table was cleared.
            For i As Integer = 0 To dsTestReportGenerate.Tables("TestRemarks").Rows.Count() - 1
                ListBoxRemarks.Items.Add(dsTestReportGenerate.Tables("TestRemarks").Rows(i).Item("TestRemarks").ToString)
            Next

        Catch ex As Exception

            Cursor = Cursors.Default
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Fills DataGridView2 with one row per distinct antibiotic name, using the shared command,
    ''' adapter and dataset in the same way as the load handler.
    ''' </summary>
    Private Sub LoadAntibiotics()

        SqlText = "select distinct AntibioticName from Antibiotics"

        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd

        'data.fill clear
        If dsTestReportGenerate.Tables("AntibioticsPRG") IsNot Nothing Then
            dsTestReportGenerate.Tables("AntibioticsPRG").Clear
        End If

        da.Fill(dsTestReportGenerate, "AntibioticsPRG")

        ' After clearing, the row added on pass i has index i, which the Item call by column name
        ' and index relies on.
        DataGridView2.Rows.Clear()
        For i As Integer = 0 To dsTestReportGenerate.Tables("AntibioticsPRG").Rows.Count() - 1
            DataGridView2.Rows.Add()
            DataGridView2.Item("Antibiotics", i).Value = dsTestReportGenerate.Tables("AntibioticsPRG").Rows(i).Item("AntibioticName")
        Next

    End Sub

    ''' <summary>
    ''' Compares the given name against a fixed list of format names and loads exactly one report
    ''' document field from ResourcePath plus \Reports\ and the file name. Any name not listed,
    ''' including an empty string, falls through to oRpt and the base pathology report. For example
    ''' "Urine Profile 3" loads oRptUrineProfile3 from
    ''' CrystalReportPMSPathologyReportUrineProfile3.rpt. A missing file makes Load throw, which the
    ''' form load handler catches.
    ''' </summary>
    Public Sub LoadReport(DefaultReportFormat As String)

        If DefaultReportFormat = "Basic Format 2" Then
            ' The file names do not always repeat the format name: "Basic Format 2" uses
            ' CrystalReportPMSPathologyReport2.rpt.
            oRptBasicFormat2.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReport2.rpt")
        ElseIf DefaultReportFormat = "Without Border" Then
            oRptWithoutBorder.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReportWithoutBorder.rpt")
        ElseIf DefaultReportFormat = "CBC With Image" Then
            oRptCBCWithImage.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReportCBCWithImage.rpt")
        ElseIf DefaultReportFormat = "CBC With Image 2" Then
            oRptCBCWithImage2.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReportCBCWithImage2.rpt")

        ElseIf DefaultReportFormat = "Without Border 2" Then
            oRptWithoutBorder2.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReportWithoutBorder2.rpt")
        ElseIf DefaultReportFormat = "Urine Format 1" Then
            oRptUrineFormat1.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReportUrineFormat1.rpt")
        ElseIf DefaultReportFormat = "Urine Format 2" Then
            oRptUrineFormat2.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReportUrineFormat2.rpt")
        ElseIf DefaultReportFormat = "Urine Profile 1" Then
            oRptUrineProfile1.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReportUrineProfile1.rpt")
        ElseIf DefaultReportFormat = "Urine Profile 2" Then
            oRptUrineProfile2.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReportUrineProfile2.rpt")
        ElseIf DefaultReportFormat = "Hematology" Then
            ' This file name has an underscore before Hematology, unlike the Hematology Format 2
            ' file.
            oRptHematology.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReport_Hematology.rpt")
        ElseIf DefaultReportFormat = "Hematology Format 2" Then
            oRptHematologyFormat2.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReportHematology2.rpt")
        ElseIf DefaultReportFormat = "Hemoglobin" Then
            oRptHemoglobin.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReportHemoglobin.rpt")
        ElseIf DefaultReportFormat = "Hormone" Then
            oRptHormone.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReportHormone.rpt")
        ElseIf DefaultReportFormat = "Biochemistry Format 1" Then
            oRptBiochemistryFormat1.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReportBiochemistry1.rpt")
        ElseIf DefaultReportFormat = "Biochemistry Format 2" Then
            oRptBiochemistryFormat2.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReportBiochemistry2.rpt")
        ElseIf DefaultReportFormat = "Biochemistry Format 3" Then
            oRptBiochemistryFormat3.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReportBiochemistry3.rpt")

        ElseIf DefaultReportFormat = "Urine Profile 3" Then
            oRptUrineProfile3.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReportUrineProfile3.rpt")

        ElseIf DefaultReportFormat = "Histopathology Format 1" Then
            oRptHistopathologyFormat1.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReportHistopathologyFormat1.rpt")
        ElseIf DefaultReportFormat = "Cytology Format 1" Then
            oRptCytologyFormat1.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReportCytologyFormat1.rpt")

        ElseIf DefaultReportFormat = "Basic Format 3" Then
            ' "Basic Format 3" likewise maps to CrystalReportPMSPathologyReport3.rpt.
            oRptBasicFormat3.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReport3.rpt")
        ElseIf DefaultReportFormat = "Biochemistry Format 4" Then
            ' From Biochemistry Format 4 on, the field names drop the word Format, while the
            ' format names keep it.
            oRptBiochemistry4.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReportBiochemistry4.rpt")

        ElseIf DefaultReportFormat = "Biochemistry Format 5" Then
            oRptBiochemistry5.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReportBiochemistry5.rpt")
        ElseIf DefaultReportFormat = "Biochemistry Format 6" Then
            oRptBiochemistry6.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReportBiochemistry6.rpt")

        ElseIf DefaultReportFormat = "CBC With Image 3" Then
            oRptCBCWithImage3.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReportCBCWithImage3.rpt")
        ElseIf DefaultReportFormat = "Hemoglobin 2" Then
            oRptHemoglobin2.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReportHemoglobin2.rpt")
        ElseIf DefaultReportFormat = "Hormone 2" Then
            oRptHormone2.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReportHormone2.rpt")
        ElseIf DefaultReportFormat = "Urine Profile 4" Then
            oRptUrineProfile4.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReportUrineProfile4.rpt")
        ElseIf DefaultReportFormat = "Without Border 3" Then
            oRptWithoutBorder3.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReportWithoutBorder3.rpt")
        ElseIf DefaultReportFormat = "Without Border 4" Then
            oRptWithoutBorder4.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReportWithoutBorder4.rpt")

        ElseIf DefaultReportFormat = "Microbiology Format 1" Then
            ' The microbiology formats use files named CrystalReportPMSMicrobiologyReport plus the
            ' number, not the pathology prefix.
            oRptMicrobiologyFormat1.Load(ResourcePath & "\Reports\CrystalReportPMSMicrobiologyReport1.rpt")

        ElseIf DefaultReportFormat = "Microbiology Format 2" Then
            oRptMicrobiologyFormat2.Load(ResourcePath & "\Reports\CrystalReportPMSMicrobiologyReport2.rpt")
        ElseIf DefaultReportFormat = "Microbiology Format 3" Then
            oRptMicrobiologyFormat3.Load(ResourcePath & "\Reports\CrystalReportPMSMicrobiologyReport3.rpt")

        ElseIf DefaultReportFormat = "Microbiology Format 4" Then
            oRptMicrobiologyFormat4.Load(ResourcePath & "\Reports\CrystalReportPMSMicrobiologyReport4.rpt")

        ElseIf DefaultReportFormat = "Microbiology Format 5" Then
            oRptMicrobiologyFormat5.Load(ResourcePath & "\Reports\CrystalReportPMSMicrobiologyReport5.rpt")
        ElseIf DefaultReportFormat = "Microbiology Format 6" Then
            oRptMicrobiologyFormat6.Load(ResourcePath & "\Reports\CrystalReportPMSMicrobiologyReport6.rpt")

        Else
            ' The base report is the default for any unmatched format name.
            oRpt.Load(ResourcePath & "\Reports\CrystalReportPMSPathologyReport.rpt")
        End If

    End Sub

#End Region

End Class
