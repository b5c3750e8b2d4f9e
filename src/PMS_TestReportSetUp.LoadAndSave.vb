Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_TestReportSetUp
    Inherits System.Windows.Forms.Form

    ''' <summary>The departments and report formats to choose from, then every report template.</summary>
    Private Sub PMS_TestReportSetUp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' One Try covers both loads, so if the department query fails, the format list and the
        ' call after it are skipped.
        Try
            ' The blank row gives the combo an empty first choice, and plain UNION also drops
            ' duplicate department names.
            SqlText = "select '' as DepartmentName union select [Name] as DepartmentName from Department where Active=1"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' Fill adds to an existing table, so the shared table is emptied first; otherwise
            ' reopening the form would list each department twice.
            If ds.Tables("ReportSetupDepartment") IsNot Nothing Then ds.Tables("ReportSetupDepartment").Clear()
            da.Fill(ds, "ReportSetupDepartment")
            PopulateCombo(ComboBoxDepartment, ds, "ReportSetupDepartment", "DepartmentName")
            ' This follows the same pattern as departments: a blank choice plus each active report
            ' format.
            SqlText = "select '' as ReportFormatName union select ReportFormatName from PatientReportFormat where Active=1"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("ReportSetupFormat") IsNot Nothing Then ds.Tables("ReportSetupFormat").Clear()
            da.Fill(ds, "ReportSetupFormat")
            PopulateCombo(ComboBoxDefaultReportFormat, ds, "ReportSetupFormat", "ReportFormatName")
            ' This handler is run by hand only after both combos are filled, so it sees their
            ' lists even though no text has changed yet.
            txtCompanyTitle_TextChanged(TextBoxCode, EventArgs.Empty)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>The caller's list of reports is filled again, with the templates saved here.</summary>
    Private Sub PMS_TestReportSetUp_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Without a caller combo there is no list to refresh, and nothing is queried.
        If cbo Is Nothing Then Exit Sub
        ' UNION ALL keeps the blank Code/Name row, and only ReportActive=1 templates are listed,
        ' so a template saved with Report Active unticked drops out of the caller's list.
        SqlText = "select '' as Code, '' as Name union all select Code, Name from TestReports where ReportActive=1"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' The table is emptied first for the same reason as in the load queries.
        If ds.Tables("TestReportsTemplate") IsNot Nothing Then ds.Tables("TestReportsTemplate").Clear()
        da.Fill(ds, "TestReportsTemplate")
        PopulateComboV2(cbo, ds.Tables("TestReportsTemplate"), "Name", "Code")
    End Sub

    ''' <summary>Saves the report template under its three-digit code (replacing the one there).</summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If NotValidData() Then Exit Sub
        ' Answering No leaves both the form and the database untouched.
        If MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' Each key is both the TestReports column name and the parameter label, and list order
        ' sets both the column list and the ? order, so the two cannot drift apart. Ticks are
        ' saved as Booleans and rich boxes as their Rtf text, which keeps formatting. Val reads
        ' leading digits only: "12px" becomes 12, and text with no leading number becomes 0.
        Dim Fields As New List(Of KeyValuePair(Of String, Object)) From {
            New KeyValuePair(Of String, Object)("Code", TextBoxCode.Text.Trim), New KeyValuePair(Of String, Object)("Name", TextBoxName.Text.Trim),
            New KeyValuePair(Of String, Object)("Department", ComboBoxDepartment.Text), New KeyValuePair(Of String, Object)("CompanyLogo", CheckBoxCompanyLogo.Checked),
            New KeyValuePair(Of String, Object)("CompanyTitle", CheckBoxCompanyTitle.Checked), New KeyValuePair(Of String, Object)("CompanyName", CheckBoxCompanyName.Checked),
            New KeyValuePair(Of String, Object)("Line1", CheckBoxLine1.Checked), New KeyValuePair(Of String, Object)("CompanyAddress", CheckBoxCompanyAddress.Checked),
            New KeyValuePair(Of String, Object)("Line2", CheckBoxLine2.Checked), New KeyValuePair(Of String, Object)("Heading", TextBoxReportHeading.Text),
            New KeyValuePair(Of String, Object)("ReportDate", CheckBoxReportDate.Checked), New KeyValuePair(Of String, Object)("ReportDateFormat", TextBoxDateFormat.Text),
            New KeyValuePair(Of String, Object)("PatientRegistrationNumber", CheckBoxPatientRegistrationNumber.Checked), New KeyValuePair(Of String, Object)("PatientDetails", CheckBoxPatientDetails.Checked),
            New KeyValuePair(Of String, Object)("PatientReferredBy", CheckBoxReferredBy.Checked), New KeyValuePair(Of String, Object)("GroupName", CheckBoxGroupByTestType.Checked),
            New KeyValuePair(Of String, Object)("ShowTests", CheckBoxShowTests.Checked), New KeyValuePair(Of String, Object)("TestEstimatedValue", CheckBoxTestEstimatedValue.Checked),
            New KeyValuePair(Of String, Object)("TestEstimatedValueHead", TextBoxEstimatedValue.Text), New KeyValuePair(Of String, Object)("TestNormalRange", CheckBoxTestNormalRange.Checked),
            New KeyValuePair(Of String, Object)("TestNormalRangeHead", TextBoxNormalRange.Text), New KeyValuePair(Of String, Object)("TestSeparationLineBetweenTest", CheckBoxTestSeparationLine.Checked),
            New KeyValuePair(Of String, Object)("CommentsHead", RichTextBoxCommentsHead.Rtf), New KeyValuePair(Of String, Object)("Comments", RichTextBoxComments.Rtf),
            New KeyValuePair(Of String, Object)("Signature", TextBoxSignature.Text), New KeyValuePair(Of String, Object)("TestFindings", CheckBoxTestFindings.Checked),
            New KeyValuePair(Of String, Object)("StudyName1", CheckBoxStudyName1.Checked), New KeyValuePair(Of String, Object)("StudyNameHead1", TextBoxStudyName1.Text),
            New KeyValuePair(Of String, Object)("StudyName2", CheckBoxStudyName2.Checked), New KeyValuePair(Of String, Object)("StudyNameHead2", TextBoxStudyName2.Text),
            New KeyValuePair(Of String, Object)("Dose1", CheckBoxDose1.Checked), New KeyValuePair(Of String, Object)("DoseHead1", TextBoxDose1.Text),
            New KeyValuePair(Of String, Object)("Dose2", CheckBoxDose2.Checked), New KeyValuePair(Of String, Object)("DoseHead2", RichTextBoxDos2.Rtf),
            New KeyValuePair(Of String, Object)("WordFileIncluded", CheckBoxWordFileIncluded.Checked), New KeyValuePair(Of String, Object)("WordFileName", TextBoxWordFileName.Text),
            New KeyValuePair(Of String, Object)("PatientDemographyPart", RichTextBoxDemographyPart.Rtf), New KeyValuePair(Of String, Object)("ReportActive", CheckBoxReportActive.Checked),
            New KeyValuePair(Of String, Object)("FooterFixedLocation", CheckBoxFooterFixedLocation.Checked), New KeyValuePair(Of String, Object)("BarCodePositionX", Val(ComboBoxBarCodePositionX.Text)),
            New KeyValuePair(Of String, Object)("BarCodePositionY", Val(ComboBoxBarCodePositionY.Text)), New KeyValuePair(Of String, Object)("BarCodeHeight", Val(ComboBoxBarCodeHeight.Text)),
            New KeyValuePair(Of String, Object)("ShowEstimatedValue2", CheckBoxShowEstimatedValue2.Checked), New KeyValuePair(Of String, Object)("EstimatedValueHead2", TextBoxEstimatedValueHead2.Text),
            New KeyValuePair(Of String, Object)("DefaultReportFormat", ComboBoxDefaultReportFormat.Text), New KeyValuePair(Of String, Object)("CheckNormalValue", CheckBoxCheckNormalValue.Checked),
            New KeyValuePair(Of String, Object)("TestReportShowGeneratedBy", CheckBoxTestReportShowGeneratedBy.Checked), New KeyValuePair(Of String, Object)("TestReportShowGeneratedBySign", CheckBoxTestReportShowGeneratedBySign.Checked),
            New KeyValuePair(Of String, Object)("TestReportShowPublishedBy", CheckBoxTestReportShowPublishedBy.Checked), New KeyValuePair(Of String, Object)("TestReportShowPublishedBySign", CheckBoxTestReportShowPublishedBySign.Checked),
            New KeyValuePair(Of String, Object)("LabID", TextBoxLabID.Text), New KeyValuePair(Of String, Object)("CompanyLogoAtRight", CheckBoxCompanyLogoAtRight.Checked),
            New KeyValuePair(Of String, Object)("LinkWithAnalyzer", CheckBoxLinkWithAnalyzer.Checked)}
        Try
            ' ExecuteNonQuery needs an open connection, unlike Fill, which opens and closes one
            ' itself.
            Conn.Open()
            ' Saving is a delete followed by an insert. A row with the same trimmed code is
            ' removed first, so saving an existing code overwrites it, while a new code deletes
            ' nothing.
            cmd = New OleDbCommand("delete from TestReports where Code=?", Conn)
            cmd.Parameters.AddWithValue("@Code", TextBoxCode.Text.Trim)
            cmdresults = cmd.ExecuteNonQuery()
            ' Column names are bracketed so reserved words are accepted. With only three fields,
            ' this would build: insert into TestReports ([Code],[Name],[Department]) values
            ' (?,?,?).
            cmd = New OleDbCommand("insert into TestReports ([" & String.Join("],[", Fields.Select(Function(f) f.Key)) & "]) values (" & String.Join(",", Fields.Select(Function(f) "?")) & ")", Conn)
            For Each Field As KeyValuePair(Of String, Object) In Fields
                ' Parameters are added in Fields order, which is the order OleDb uses to match
                ' them to the ? marks.
                cmd.Parameters.AddWithValue("@" & Field.Key, Field.Value)
            Next
            cmdresults = cmd.ExecuteNonQuery()
            ' The connection is closed before the message box, so it is not held open while the
            ' dialog waits.
            Conn.Close()
            MessageBox.Show("Saved", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dim Code As String = TextBoxCode.Text
            ' Assigning the same Text does not raise TextChanged, so clearing it first makes the
            ' code box raise the event twice and re-run its handler with the saved code.
            TextBoxCode.Text = ""
            TextBoxCode.Text = Code
        Catch ex As Exception
            ' The connection is closed only when open, since the exception may have come before or
            ' during Conn.Open.
            If Conn.State = ConnectionState.Open Then Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
End Class
