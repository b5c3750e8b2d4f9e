Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class PMS_TestSetup
    Inherits System.Windows.Forms.Form

    Private Sub Branches_Load(sender As Object, e As EventArgs) Handles Me.Load

        WindowState = FormWindowState.Maximized



        ' Coalesce gives each nullable column a fixed default so no cell gets a DBNull: empty text
        ' for ranges and names, 1 for ResultMultiplyBy, 0 for the SingleTo2Digit and ShowComma
        ' flags, and "1" for NumberofSpace. Each alias keeps its source column name.
        RegisterMicrosoftVisualStudio.SqlText = "SELECT [TEST_CODE], [TEST_TITLE],[TEST_TITLE_DISPLAY],[TEST_NAME], [TEST_TYPE], [TEST_FEE], [TEST_DESCRIPTION], [TEST_NORMAL_RANGE], TEST_AVAILALE_DAYS, TEST_MAX_LIMIT_PER_DAY,TEST_REPORTS, TEST_SUNDAY_MAX,TEST_MONDAY_MAX,TEST_TUESDAY_MAX,TEST_WEDNESDAY_MAX, TEST_THURSDAY_MAX, TEST_FRIDAY_MAX, TEST_SATURDAY_MAX,TEST_MACHINE_1_EN, TestDisplayOrder, TEST_UNIT, TEST_DEPARTMENTS,TestResultRoundTo,TEST_NAME_SEQUENCE, coalesce(TEST_FINDINGS,'') as TEST_FINDINGS, coalesce(TEST_MAX_VALUE,'') as TEST_MAX_VALUE, coalesce(TEST_MIN_VALUE,'') as TEST_MIN_VALUE, coalesce(TEST_MIN_VALUE_FEMALE,'') as TEST_MIN_VALUE_FEMALE, coalesce(TEST_MAX_VALUE_FEMALE,'') as TEST_MAX_VALUE_FEMALE, coalesce(TEST_MIN_VALUE_CHILD,'') as TEST_MIN_VALUE_CHILD, coalesce(TEST_MAX_VALUE_CHILD,'') as TEST_MAX_VALUE_CHILD, coalesce(ResultMultiplyBy,1) as ResultMultiplyBy, coalesce(SingleTo2Digit,0) as SingleTo2Digit,coalesce(ShowComma,0) as ShowComma, coalesce(ReportFormatFileName,'') as ReportFormatFileName, coalesce(NumberofSpace,'1') NumberofSpace, coalesce(Methodology,'') Methodology  FROM TestSetup"
        LoadDataP(RegisterMicrosoftVisualStudio.SqlText)

        ' The alias TestType is the column name PopulateCombo reads, so the two must stay the
        ' same.
        RegisterMicrosoftVisualStudio.SqlText = "Select distinct TEST_TYPE TestType From TestSetup"
        RegisterMicrosoftVisualStudio.cmd = New OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
        ' The shared adapter still holds the previous query's command, so this line is what points
        ' it at the type list.
        RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd

        ' Fill adds rows to an existing table, so without this clear, opening the screen again
        ' would list every type twice.
        If RegisterMicrosoftVisualStudio.ds.Tables("TestType") IsNot Nothing Then
            RegisterMicrosoftVisualStudio.ds.Tables("TestType").Clear()
        End If

        RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "TestType")

        ' With no tests saved, the combo is left as it was rather than filled from an empty table.
        If RegisterMicrosoftVisualStudio.ds.Tables("TestType").Rows.Count > 0 Then
            RegisterMicrosoftVisualStudio.PopulateCombo(ComboBoxTestType, RegisterMicrosoftVisualStudio.ds, "TestType", "TestType")
        End If

        RegisterMicrosoftVisualStudio.SqlText = "select Code, Name, PreparationDescription from preparation"
        LoadDataPreparation(RegisterMicrosoftVisualStudio.SqlText)

        ' Same default as the NumberofSpace fallback in the grid query.
        ComboBoxNumberofSpace.Text = "1"
        LoadDataTestReports()
        LoadDataDepartments()
        TextBoxCode.Focus()
        ' The box is cleared on every load, so a code from an earlier opening never carries over.
        TextBoxCode.Text = ""

        ' Checker = 2 opens the screen on a chosen test, so pTestCode is written only after the
        ' clear above.
        If Checker = 2 Then
            TextBoxCode.Text = pTestCode
        End If

    End Sub


    ''' <summary>
    ''' Lists the tests in DataGridView1. Each field fills the grid column of the same name, or the
    ''' column named in the map below.
    ''' </summary>
    Private Sub LoadDataP(ByVal SqlText As String)
        FillGrid(DataGridView1, SqlText, "TestSetup", New Dictionary(Of String, String) From {{"TEST_CODE", "Code"}, {"TEST_TITLE", "TestTitle"}, {"TEST_NAME", "TestName"}, {"TEST_TYPE", "TestType"}, {"TEST_FEE", "TestFee"}, {"TEST_DESCRIPTION", "TestDescription"}, {"TEST_NORMAL_RANGE", "NormalRange"}, {"TEST_AVAILALE_DAYS", "AvailableDays"}, {"TEST_MAX_LIMIT_PER_DAY", "MaxTestPerDay"}, {"TEST_REPORTS", "TestReports"}, {"TEST_DEPARTMENTS", "TestDepartments"}})
    End Sub

    Private Sub LoadDataPreparation(ByVal SqlText As String)
        FillGrid(CodePreparation.DataGridView, SqlText, "Preparation", New Dictionary(Of String, String) From {{"Code", "CodePreparation"}, {"Name", "NamePreparation"}, {"PreparationDescription", "DescriptionPreparation"}})
    End Sub

    Private Sub LoadDataTestReports()
        FillGrid(CodeReport.DataGridView, "select Code as CodeReport, Name as NameReport, Department as DescriptionReport from TestReports", "TestReportList", New Dictionary(Of String, String))
    End Sub

    Private Sub LoadDataDepartments()
        FillGrid(DepartmentCode.DataGridView, "select Code as DepartmentCode, Name as DepartmentName, Description as DepartmentDescription from Department where Active=1", "TestDepartmentList", New Dictionary(Of String, String))
    End Sub

    Private Sub FillGrid(ByVal dgv As DataGridView, ByVal Query As String, ByVal TableName As String, ByVal ColumnOf As Dictionary(Of String, String))
        RegisterMicrosoftVisualStudio.cmd = New OleDb.OleDbCommand(Query, RegisterMicrosoftVisualStudio.Conn)
        RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
        With RegisterMicrosoftVisualStudio.ds
            If .Tables(TableName) IsNot Nothing Then .Tables(TableName).Clear()
            RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, TableName)
            dgv.Rows.Clear()
            For Each Row As DataRow In .Tables(TableName).Rows
                Dim r As Integer = dgv.Rows.Add()
                For Each Column As DataColumn In .Tables(TableName).Columns
                    Dim GridColumn As String = If(ColumnOf.ContainsKey(Column.ColumnName), ColumnOf(Column.ColumnName), Column.ColumnName)
                    If dgv.Columns.Contains(GridColumn) Then dgv(GridColumn, r).Value = Row(Column)
                Next
            Next
        End With
    End Sub
    ''' <summary>Saves the test over its old row of the same code.</summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Conn.Open()
        cmd = New OleDb.OleDbCommand("delete from TestSetup where TEST_CODE=?", Conn)
        cmd.Parameters.AddWithValue("@TEST_CODE", TextBoxCode.Text)
        cmd.ExecuteNonQuery()
        cmd = New OleDb.OleDbCommand("insert into TestSetup (TEST_CODE,TEST_TITLE,TEST_NAME,TEST_TYPE,TEST_FEE,TEST_DESCRIPTION,TEST_NORMAL_RANGE,TEST_UNIT,TEST_MIN_VALUE,TEST_MAX_VALUE,TEST_MIN_VALUE_FEMALE,TEST_MAX_VALUE_FEMALE,TEST_MIN_VALUE_CHILD,TEST_MAX_VALUE_CHILD,ReportFormatFileName) values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", Conn)
        For Each Value As Object In New Object() {TextBoxCode.Text, TextBoxTestTitle.Text, TextBoxTestName.Text, ComboBoxTestType.Text, Val(TextBoxTestFee.Text), TextBoxDescription.Text, TextBoxNormalRange.Text, RichTextBoxTestUnit.Text, TextBoxTestMinValue.Text, TextBoxTestMaxValue.Text, TextBoxTestMinValueFemale.Text, TextBoxTestMaxValueFemale.Text, TextBoxTestMinValueChild.Text, TextBoxTestMaxValueChild.Text, TextBoxReportFormatFileName.Text}
            cmd.Parameters.AddWithValue("@Value", Value)
        Next
        cmd.ExecuteNonQuery()
        Conn.Close()
        MessageBox.Show("Saved", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
