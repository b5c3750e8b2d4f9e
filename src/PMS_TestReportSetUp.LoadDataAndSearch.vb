' Loads report layout settings from the TestReports table through OleDb and shows them on the
' form. Typing in TextBoxCode drives the flow. Its TextChanged handler builds either an unfiltered
' query or one filtered by code. LoadDataP runs that query into the "TestReports" table of the
' shared DataSet and copies Code, Name and Department into the grid. LoadDataFromGrid then copies
' every other setting into the form's controls. The command, adapter, DataSet, query text and
' search column are class-level state that these handlers share, and grid double-clicks and the
' search box work on what the last load put in the grid.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_TestReportSetUp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when the input is invalid, so callers proceed only on False. On failure it
    ''' shows a message and moves focus to the offending box.
    ''' </summary>
    Private Function NotValidData() As Boolean
        ' Runs before the checks, so a blank comment becomes "." even when validation then fails.
        If RichTextBoxComments.Text.Trim = "" Then RichTextBoxComments.Text = "."

        ' Checks length only, not content: "12a" passes, and so does " 12", which the code query
        ' later trims to "12".
        If Len(TextBoxCode.Text) <> 3 Then
            MessageBox.Show("Provide 3 digits", ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxCode.Focus()
            Return True
        ElseIf Trim(TextBoxName.Text) = "" Then
            MessageBox.Show("Provide Name", ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxName.Focus()
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' With CodeValue left as Nothing no parameter is added, so the SQL must then contain no "?"
    ''' placeholder. OleDb binds parameters by position, so the "?" name is only a label.
    ''' </summary>
    Private Sub LoadDataP(ByVal SqlText As String, Optional ByVal CodeValue As String = Nothing)
        cmd = New OleDbCommand(SqlText, Conn)
        If CodeValue IsNot Nothing Then cmd.Parameters.AddWithValue("?", CodeValue)
        da.SelectCommand = cmd
        ' Clearing first stops Fill from adding the new result to rows left by the previous query.
        If Not (ds.Tables("TestReports") Is Nothing) Then
            ds.Tables("TestReports").Clear()
        End If
        da.Fill(ds, "TestReports")
        ' The grid is rebuilt from scratch, and i counts alongside k. Because the grid starts
        ' empty, the row added on pass k sits at index k.
        DataGridView1.Rows.Clear()
        With ds.Tables("TestReports")
            Dim i As Integer = 0
            For k As Integer = 0 To .Rows.Count - 1
                DataGridView1.Rows.Add()
                DataGridView1.Item("BrandCode", i).Value = .Rows(k)("Code")
                DataGridView1.Item("BrandName", i).Value = .Rows(k)("Name")
                DataGridView1.Item("BrandDescription", i).Value = .Rows(k)("Department")

                i = i + 1
            Next
        End With
        ' When the query returns no rows, the detail controls keep whatever the previous load put
        ' in them.
        If ds.Tables("TestReports").Rows.Count > 0 Then Call LoadDataFromGrid()
    End Sub

    ''' <summary>
    ''' Name and department come from the grid's current row. All other settings come from the first
    ''' row of the loaded table, which is the matching record when the code filter is in use.
    ''' </summary>
    Private Sub LoadDataFromGrid()
        Dim i As Integer
        i = DataGridView1.CurrentRow.Index
        With DataGridView1
            TextBoxName.Text = .Item("BrandName", i).Value
            ComboBoxDepartment.Text = .Item("BrandDescription", i).Value
        End With

        With ds.Tables("TestReports")
            ' These assignments take the column values as they are; only the columns wrapped in
            ' coalesce in the query are replaced with a default when stored as null.
            CheckBoxCompanyLogo.Checked = .Rows(0)("CompanyLogo")
            CheckBoxCompanyTitle.Checked = .Rows(0)("CompanyTitle")
            CheckBoxCompanyName.Checked = .Rows(0)("CompanyName")
            CheckBoxLine1.Checked = .Rows(0)("Line1")
            CheckBoxCompanyAddress.Checked = .Rows(0)("CompanyAddress")
            CheckBoxLine2.Checked = .Rows(0)("Line2")
            TextBoxReportHeading.Text = .Rows(0)("Heading")
            CheckBoxReportDate.Checked = .Rows(0)("ReportDate")
            TextBoxDateFormat.Text = .Rows(0)("ReportDateFormat")
            CheckBoxPatientRegistrationNumber.Checked = .Rows(0)("PatientRegistrationNumber")
            CheckBoxPatientDetails.Checked = .Rows(0)("PatientDetails")
            CheckBoxReferredBy.Checked = .Rows(0)("PatientReferredBy")
            CheckBoxGroupByTestType.Checked = .Rows(0)("GroupName")
            CheckBoxShowTests.Checked = .Rows(0)("ShowTests")
            CheckBoxTestEstimatedValue.Checked = .Rows(0)("TestEstimatedValue")
            TextBoxEstimatedValue.Text = .Rows(0)("TestEstimatedValueHead")
            CheckBoxTestNormalRange.Checked = .Rows(0)("TestNormalRange")
            TextBoxNormalRange.Text = .Rows(0)("TestNormalRangeHead")
            CheckBoxTestSeparationLine.Checked = .Rows(0)("TestSeparationLineBetweenTest")
            RichTextBoxCommentsHead.Rtf = .Rows(0)("CommentsHead")
            RichTextBoxComments.Rtf = .Rows(0)("Comments")
            TextBoxSignature.Text = .Rows(0)("Signature")
            CheckBoxTestFindings.Checked = .Rows(0)("TestFindings")
            CheckBoxStudyName1.Checked = .Rows(0)("StudyName1")
            TextBoxStudyName1.Text = .Rows(0)("StudyNameHead1")
            CheckBoxStudyName2.Checked = .Rows(0)("StudyName2")
            TextBoxStudyName2.Text = .Rows(0)("StudyNameHead2")
            CheckBoxDose1.Checked = .Rows(0)("Dose1")
            TextBoxDose1.Text = .Rows(0)("DoseHead1")
            CheckBoxDose2.Checked = .Rows(0)("Dose2")
            RichTextBoxDos2.Rtf = .Rows(0)("DoseHead2")
            CheckBoxWordFileIncluded.Checked = .Rows(0)("WordFileIncluded")
            TextBoxWordFileName.Text = .Rows(0)("WordFileName")
            RichTextBoxDemographyPart.Rtf = .Rows(0)("PatientDemographyPart")
            CheckBoxReportActive.Checked = .Rows(0)("ReportActive")
            CheckBoxFooterFixedLocation.Checked = .Rows(0)("FooterFixedLocation")
            ' The query coalesces these to 0, so a record with no stored bar code values shows "0"
            ' in each combo box.
            ComboBoxBarCodePositionX.Text = .Rows(0)("BarCodePositionX")
            ComboBoxBarCodePositionY.Text = .Rows(0)("BarCodePositionY")
            ComboBoxBarCodeHeight.Text = .Rows(0)("BarCodeHeight")
            CheckBoxShowEstimatedValue2.Checked = .Rows(0)("ShowEstimatedValue2")
            TextBoxEstimatedValueHead2.Text = .Rows(0)("EstimatedValueHead2")
            ComboBoxDefaultReportFormat.Text = .Rows(0)("DefaultReportFormat")
            CheckBoxCheckNormalValue.Checked = .Rows(0)("CheckNormalValue")
            ' IIf evaluates both branches, but reading a DBNull cell does not throw, so only the
            ' chosen value counts: a null flag leaves the box unchecked.
            CheckBoxTestReportShowGeneratedBy.Checked = IIf(IsDBNull(.Rows(0)("TestReportShowGeneratedBy")) = True, False, .Rows(0)("TestReportShowGeneratedBy"))
            CheckBoxTestReportShowGeneratedBySign.Checked = IIf(IsDBNull(.Rows(0)("TestReportShowGeneratedBySign")) = True, False, .Rows(0)("TestReportShowGeneratedBySign"))
            CheckBoxTestReportShowPublishedBy.Checked = IIf(IsDBNull(.Rows(0)("TestReportShowPublishedBy")) = True, False, .Rows(0)("TestReportShowPublishedBy"))
            CheckBoxTestReportShowPublishedBySign.Checked = IIf(IsDBNull(.Rows(0)("TestReportShowPublishedBySign")) = True, False, .Rows(0)("TestReportShowPublishedBySign"))
            ' A null LabID shows as an empty text box.
            TextBoxLabID.Text = IIf(IsDBNull(.Rows(0)("LabID")) = True, "", .Rows(0)("LabID"))

            CheckBoxCompanyLogoAtRight.Checked = IIf(IsDBNull(.Rows(0)("CompanyLogoAtRight")) = True, False, .Rows(0)("CompanyLogoAtRight"))
            CheckBoxLinkWithAnalyzer.Checked = IIf(IsDBNull(.Rows(0)("LinkWithAnalyzer")) = True, False, .Rows(0)("LinkWithAnalyzer"))
        End With

    End Sub

    ''' <summary>
    ''' Fires on every change to the code box. Typing "105" runs three queries, for "1", "10" and
    ''' "105", and each reload that finds a row refreshes the form. Emptying the box reloads every
    ''' record.
    ''' </summary>
    Private Sub txtCompanyTitle_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCode.TextChanged
        Dim CodeValue As String = Nothing
        If TextBoxCode.Text = "" Then
            ' Both queries select the same columns, so LoadDataP and LoadDataFromGrid can read the
            ' result the same way whichever branch ran.
            SqlText = "SELECT Code,Name, Department,[CompanyLogo],[CompanyTitle],[CompanyName],[Line1],[CompanyAddress],[Line2],[Heading],[ReportDate],[ReportDateFormat],[PatientRegistrationNumber],[PatientDetails],[PatientReferredBy],[GroupName],[ShowTests],[TestEstimatedValue],[TestEstimatedValueHead],[TestNormalRange],[TestNormalRangeHead],[TestSeparationLineBetweenTest],[CommentsHead],[Comments],[Signature],[TestFindings],[StudyName1],[StudyNameHead1],[StudyName2],[StudyNameHead2],[Dose1],[DoseHead1],[Dose2],[DoseHead2],[WordFileIncluded],[WordFileName],[PatientDemographyPart],ReportActive,coalesce(FooterFixedLocation,0) as FooterFixedLocation, coalesce(BarCodePositionX,0) as BarCodePositionX,coalesce(BarCodePositionY,0) as BarCodePositionY, coalesce(BarCodeHeight,0) as BarCodeHeight, coalesce(ShowEstimatedValue2,'') ShowEstimatedValue2, coalesce(EstimatedValueHead2,'') EstimatedValueHead2, coalesce(DefaultReportFormat,'') DefaultReportFormat,coalesce(CheckNormalValue,0) as CheckNormalValue,[TestReportShowGeneratedBy],[TestReportShowGeneratedBySign],[TestReportShowPublishedBy],[TestReportShowPublishedBySign],LabID,CompanyLogoAtRight,LinkWithAnalyzer FROM TestReports"
        Else
            SqlText = "SELECT Code,Name, Department,[CompanyLogo],[CompanyTitle],[CompanyName],[Line1],[CompanyAddress],[Line2],[Heading],[ReportDate],[ReportDateFormat],[PatientRegistrationNumber],[PatientDetails],[PatientReferredBy],[GroupName],[ShowTests],[TestEstimatedValue],[TestEstimatedValueHead],[TestNormalRange],[TestNormalRangeHead],[TestSeparationLineBetweenTest],[CommentsHead],[Comments],[Signature],[TestFindings],[StudyName1],[StudyNameHead1],[StudyName2],[StudyNameHead2],[Dose1],[DoseHead1],[Dose2],[DoseHead2],[WordFileIncluded],[WordFileName],[PatientDemographyPart],ReportActive,coalesce(FooterFixedLocation,0) as FooterFixedLocation, coalesce(BarCodePositionX,0) as BarCodePositionX,coalesce(BarCodePositionY,0) as BarCodePositionY, coalesce(BarCodeHeight,0) as BarCodeHeight, coalesce(ShowEstimatedValue2,'') ShowEstimatedValue2, coalesce(EstimatedValueHead2,'') EstimatedValueHead2, coalesce(DefaultReportFormat,'') DefaultReportFormat,coalesce(CheckNormalValue,0) as CheckNormalValue,[TestReportShowGeneratedBy],[TestReportShowGeneratedBySign],[TestReportShowPublishedBy],[TestReportShowPublishedBySign],LabID,CompanyLogoAtRight,LinkWithAnalyzer FROM TestReports WHERE Code = ?"
            ' The trimmed code is passed as the positional parameter rather than joined into the
            ' SQL text.
            CodeValue = Trim(TextBoxCode.Text)
        End If
        LoadDataP(SqlText, CodeValue)
    End Sub

    ''' <summary>
    ''' Clearing the code raises TextChanged, which reloads all records, but only if the box was not
    ''' already empty.
    ''' </summary>
    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        TextBoxCode.Text = ""
    End Sub

    Private Sub DataGridView1_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        Dim pc As DataGridViewCell
        pc = DataGridView1.CurrentCell
        ' Column 0 holds the code. Putting it into TextBoxCode triggers a filtered reload of just
        ' that record.
        If IsDBNull(DataGridView1.Item(0, pc.RowIndex).Value) Then
            Exit Sub
        Else
            TextBoxCode.Text = DataGridView1.Item(0, pc.RowIndex).Value
        End If
    End Sub

    ''' <summary>
    ''' Focus and mouse hover turn the save button's text red; losing focus or the mouse leaving
    ''' turns it back to black.
    ''' </summary>
    Private Sub btnSave_GotFocus(sender As Object, e As EventArgs) Handles btnSave.GotFocus
        btnSave.ForeColor = System.Drawing.Color.Red
    End Sub

    Private Sub btnSave_LostFocus(sender As Object, e As EventArgs) Handles btnSave.LostFocus
        btnSave.ForeColor = System.Drawing.Color.Black
    End Sub

    Private Sub btnSave_MouseHover(sender As Object, e As EventArgs) Handles btnSave.MouseHover
        btnSave.ForeColor = System.Drawing.Color.Red
    End Sub

    Private Sub btnSave_MouseLeave(sender As Object, e As EventArgs) Handles btnSave.MouseLeave
        btnSave.ForeColor = System.Drawing.Color.Black
    End Sub

    ''' <summary>
    ''' Stores the passed ComboBox and integer in the class members cbo and Checker; nothing in
    ''' these handlers reads them.
    ''' </summary>
    Public Sub passCombobox(ByRef pcbo As ComboBox, ByVal pchecker As Integer)
        cbo = pcbo
        Me.Checker = pchecker
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        Dim Searchstring As String
        ' Like needs the pattern to match the whole value, so the surrounding asterisks allow a
        ' match anywhere. With both sides upper-cased, "ab" becomes "*AB*" and matches "lab test".
        ' Characters such as "?", "#" and "[" in the typed text act as Like wildcards rather than
        ' literal characters.
        Searchstring = "*" & TextBoxSearchValue.Text.ToUpper & "*"
        Try
            For i = 0 To DataGridView1.Rows.Count - 1
                ' col is the column last picked in CellClick; a row that does not match is hidden,
                ' not removed.
                DataGridView1.Rows(i).Visible = IIf(DataGridView1(col, i).Value.ToString.ToUpper Like Searchstring, True, False)
            Next i
        Catch ex As ArgumentException
            ' An incomplete pattern, such as an unclosed "[", leaves the rows as they are until
            ' the text forms a valid pattern.
        End Try
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Header clicks report index -1, so they leave the search column and caption unchanged.
        If e.RowIndex <> -1 Then
            If e.ColumnIndex <> -1 Then
                GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(e.ColumnIndex).HeaderText
                col = e.ColumnIndex
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stretches the department column over the remaining width, less 40 pixels. A 600-pixel grid
    ''' with the first two columns 100 and 200 wide gives it 260.
    ''' </summary>
    Private Sub Brand_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        DataGridView1.Columns(2).Width = DataGridView1.Width - DataGridView1.Columns(0).Width - DataGridView1.Columns(1).Width - 40
    End Sub

    ''' <summary>
    ''' The heading box gets a single border while the separation-line option is checked and no
    ''' border when it is cleared.
    ''' </summary>
    Private Sub CheckBoxTestSeparationLine_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxTestSeparationLine.CheckedChanged
        If CheckBoxTestSeparationLine.Checked = True Then
            TextBoxReportHeading.BorderStyle = BorderStyle.FixedSingle
        Else
            TextBoxReportHeading.BorderStyle = BorderStyle.None
        End If
    End Sub

End Class
