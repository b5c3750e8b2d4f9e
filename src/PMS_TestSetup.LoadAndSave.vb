' Loads the test setup form's lists from the database and saves one test back. On load the form
' fills the test grid, the type combo and the preparation, report and department lists, mostly
' through FillGrid. FillGrid reuses the shared command, adapter and dataset of
' RegisterMicrosoftVisualStudio, so these loads run one after another, and each one replaces its
' own named table. Clicking a test row copies its stored values into the edit fields and ticks its
' days, reports and departments. Saving reads the same fields and ticks back, deletes any row with
' that code and inserts the new one, in the formats the click handler parses.
Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class PMS_TestSetup
    Inherits System.Windows.Forms.Form

    Private Sub Branches_Load(sender As Object, e As EventArgs) Handles Me.Load

        WindowState = FormWindowState.Maximized



        ' The coalesce calls turn nulls in the optional columns into empty text, 1 or 0, so the
        ' click handler can copy them into boxes. Fields not renamed in LoadDataP's map, such as
        ' TEST_UNIT, land in grid columns of their own name.
        RegisterMicrosoftVisualStudio.SqlText = "SELECT [TEST_CODE], [TEST_TITLE],[TEST_TITLE_DISPLAY],[TEST_NAME], [TEST_TYPE], [TEST_FEE], [TEST_DESCRIPTION], [TEST_NORMAL_RANGE], TEST_AVAILALE_DAYS, TEST_MAX_LIMIT_PER_DAY,TEST_REPORTS, TEST_SUNDAY_MAX,TEST_MONDAY_MAX,TEST_TUESDAY_MAX,TEST_WEDNESDAY_MAX, TEST_THURSDAY_MAX, TEST_FRIDAY_MAX, TEST_SATURDAY_MAX,TEST_MACHINE_1_EN, TestDisplayOrder, TEST_UNIT, TEST_DEPARTMENTS,TestResultRoundTo,TEST_NAME_SEQUENCE, coalesce(TEST_FINDINGS,'') as TEST_FINDINGS, coalesce(TEST_MAX_VALUE,'') as TEST_MAX_VALUE, coalesce(TEST_MIN_VALUE,'') as TEST_MIN_VALUE, coalesce(TEST_MIN_VALUE_FEMALE,'') as TEST_MIN_VALUE_FEMALE, coalesce(TEST_MAX_VALUE_FEMALE,'') as TEST_MAX_VALUE_FEMALE, coalesce(TEST_MIN_VALUE_CHILD,'') as TEST_MIN_VALUE_CHILD, coalesce(TEST_MAX_VALUE_CHILD,'') as TEST_MAX_VALUE_CHILD, coalesce(ResultMultiplyBy,1) as ResultMultiplyBy, coalesce(SingleTo2Digit,0) as SingleTo2Digit,coalesce(ShowComma,0) as ShowComma, coalesce(ReportFormatFileName,'') as ReportFormatFileName, coalesce(NumberofSpace,'1') NumberofSpace, coalesce(Methodology,'') Methodology  FROM TestSetup"
        LoadDataP(RegisterMicrosoftVisualStudio.SqlText)

        ' The type list is filled directly rather than through FillGrid because it feeds a combo
        ' box, not a grid. The alias and the table name are both TestType, the names given to
        ' PopulateCombo.
        RegisterMicrosoftVisualStudio.SqlText = "Select distinct TEST_TYPE TestType From TestSetup"
        RegisterMicrosoftVisualStudio.cmd = New OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
        RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd

        ' Fill adds rows to an existing table, so the old rows are cleared first to stop types
        ' from repeating on a later load.
        If RegisterMicrosoftVisualStudio.ds.Tables("TestType") IsNot Nothing Then
            RegisterMicrosoftVisualStudio.ds.Tables("TestType").Clear()
        End If

        RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "TestType")

        ' With no rows the combo is left as it was.
        If RegisterMicrosoftVisualStudio.ds.Tables("TestType").Rows.Count > 0 Then
            RegisterMicrosoftVisualStudio.PopulateCombo(ComboBoxTestType, RegisterMicrosoftVisualStudio.ds, "TestType", "TestType")
        End If

        RegisterMicrosoftVisualStudio.SqlText = "select Code, Name, PreparationDescription from preparation"
        LoadDataPreparation(RegisterMicrosoftVisualStudio.SqlText)

        ' NumberofSpace starts at 1, the same default the query gives a null value, until a test
        ' row is clicked.
        ComboBoxNumberofSpace.Text = "1"
        LoadDataTestReports()
        LoadDataDepartments()
        TextBoxCode.Focus()
        TextBoxCode.Text = ""

        ' When Checker is 2, the code box opens with pTestCode instead of empty.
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
        ' Preparation fields go to the prefixed columns of the CodePreparation grid, so Name fills
        ' NamePreparation.
        FillGrid(CodePreparation.DataGridView, SqlText, "Preparation", New Dictionary(Of String, String) From {{"Code", "CodePreparation"}, {"Name", "NamePreparation"}, {"PreparationDescription", "DescriptionPreparation"}})
    End Sub

    Private Sub LoadDataTestReports()
        ' The SQL aliases already match the grid column names, so an empty map is enough.
        FillGrid(CodeReport.DataGridView, "select Code as CodeReport, Name as NameReport, Department as DescriptionReport from TestReports", "TestReportList", New Dictionary(Of String, String))
    End Sub

    Private Sub LoadDataDepartments()
        FillGrid(DepartmentCode.DataGridView, "select Code as DepartmentCode, Name as DepartmentName, Description as DepartmentDescription from Department where Active=1", "TestDepartmentList", New Dictionary(Of String, String))
    End Sub

    ''' <summary>
    ''' Runs Query into the dataset table TableName, replacing its earlier rows, and rebuilds dgv
    ''' from it row by row. Fields with no matching grid column are skipped rather than raising an
    ''' error. This replaces the shared cmd and SelectCommand, so a later Fill through da runs this
    ''' query unless a new command is set.
    ''' </summary>
    Private Sub FillGrid(ByVal dgv As DataGridView, ByVal Query As String, ByVal TableName As String, ByVal ColumnOf As Dictionary(Of String, String))
        RegisterMicrosoftVisualStudio.cmd = New OleDb.OleDbCommand(Query, RegisterMicrosoftVisualStudio.Conn)
        RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
        With RegisterMicrosoftVisualStudio.ds
            If .Tables(TableName) IsNot Nothing Then .Tables(TableName).Clear()
            RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, TableName)
            ' The grid is cleared even when the query returns nothing, so an empty table leaves an
            ' empty grid.
            dgv.Rows.Clear()
            For Each Row As DataRow In .Tables(TableName).Rows
                ' Rows.Add returns the index of the new row, which addresses its cells below.
                Dim r As Integer = dgv.Rows.Add()
                For Each Column As DataColumn In .Tables(TableName).Columns
                    ' For example, TEST_FEE is in the map and goes to TestFee, while TEST_UNIT is
                    ' not and goes to a column named TEST_UNIT.
                    Dim GridColumn As String = If(ColumnOf.ContainsKey(Column.ColumnName), ColumnOf(Column.ColumnName), Column.ColumnName)
                    If dgv.Columns.Contains(GridColumn) Then dgv(GridColumn, r).Value = Row(Column)
                Next
            Next
        End With
    End Sub
    ''' <summary>Saves the test over its old row of the same code.</summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Answering No leaves the database untouched.
        If MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' Days as the registration desk reads them (1 = Sunday ... 7 = Saturday); the ticked reports by
        ' code and departments by name, comma separated, as result entry and the lists match them.
        AvaliableTestDays = ""
        Dim Days As CheckBox() = {CheckBoxSunday, CheckBoxMonday, CheckBoxTuesday, CheckBoxWednesday, CheckBoxThursday, CheckBoxFriday, CheckBoxSaturday}
        ' The array order sets the digit, so index 0 (Sunday) gives 1. Ticking Monday and Friday
        ' saves "26".
        For d As Integer = 0 To 6
            If Days(d).Checked Then AvaliableTestDays &= (d + 1)
        Next
        ' Codes are kept in grid order, so reports R1 and R3 ticked are saved as "R1,R3".
        ReportList = DataGridView2.Rows.Cast(Of DataGridViewRow).Where(Function(r) CBool(r.Cells("SelectItem").Value)).Select(Function(r) CStr(r.Cells("CodeReport").Value)).ToArray()
        DepartmentList = DataGridView3.Rows.Cast(Of DataGridViewRow).Where(Function(r) CBool(r.Cells("DepartmentSelect").Value)).Select(Function(r) CStr(r.Cells("DepartmentName").Value)).ToArray()
        ' Delete then insert lets one button both add and update. A code already stored has its
        ' row replaced, and a new code is simply inserted.
        Conn.Open()
        cmd = New OleDb.OleDbCommand("delete from TestSetup where TEST_CODE=?", Conn)
        ' OleDb binds ? placeholders by position, so the parameter name is not used for matching.
        cmd.Parameters.AddWithValue("@TEST_CODE", TextBoxCode.Text)
        cmd.ExecuteNonQuery()
        ' The column list here and the value array below must keep the same order and count,
        ' because each value is matched to its placeholder by position.
        cmd = New OleDb.OleDbCommand("insert into TestSetup (TEST_CODE,TEST_TITLE,TEST_NAME,TEST_TYPE,TEST_FEE,TEST_DESCRIPTION,TEST_NORMAL_RANGE,TEST_UNIT,TEST_MIN_VALUE,TEST_MAX_VALUE,TEST_MIN_VALUE_FEMALE,TEST_MAX_VALUE_FEMALE,TEST_MIN_VALUE_CHILD,TEST_MAX_VALUE_CHILD,ReportFormatFileName," &
            "TEST_TITLE_DISPLAY,TEST_AVAILALE_DAYS,TEST_MAX_LIMIT_PER_DAY,TEST_REPORTS,TEST_SUNDAY_MAX,TEST_MONDAY_MAX,TEST_TUESDAY_MAX,TEST_WEDNESDAY_MAX,TEST_THURSDAY_MAX,TEST_FRIDAY_MAX,TEST_SATURDAY_MAX,TEST_MACHINE_1_EN,TestDisplayOrder,TEST_DEPARTMENTS,TestResultRoundTo,TEST_NAME_SEQUENCE,TEST_FINDINGS,ResultMultiplyBy,SingleTo2Digit,ShowComma,NumberofSpace,Methodology) values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", Conn)
        ' Val turns the fee text into a number, giving 0 for empty text and 12 for "12abc". The
        ' rounding and multiplier boxes instead send DBNull when blank, so an empty box stores
        ' null rather than 0.
        For Each Value As Object In New Object() {TextBoxCode.Text, TextBoxTestTitle.Text, TextBoxTestName.Text, ComboBoxTestType.Text, Val(TextBoxTestFee.Text), TextBoxDescription.Text, TextBoxNormalRange.Text, RichTextBoxTestUnit.Text, TextBoxTestMinValue.Text, TextBoxTestMaxValue.Text, TextBoxTestMinValueFemale.Text, TextBoxTestMaxValueFemale.Text, TextBoxTestMinValueChild.Text, TextBoxTestMaxValueChild.Text, TextBoxReportFormatFileName.Text,
                TextBoxTEST_TITLE_DISPLAY.Text, AvaliableTestDays, TextBoxMaxTestPerDay.Text, String.Join(",", ReportList), TextBoxSundayMaxLimit.Text, TextBoxMondayMaxLimit.Text, TextBoxTuesMaxLimit.Text, TextBoxWednesdayMaxLimit.Text, TextBoxThursdayMaxLimit.Text, TextBoxFridayMaxLimit.Text, TextBoxSaturdayMaxLimit.Text, CheckBoxMachine1En.Checked, TextBoxTestDisplayOrder.Text, String.Join(",", DepartmentList),
                IIf(ComboBoxRoundLength.Text.Trim = "", DBNull.Value, Val(ComboBoxRoundLength.Text)), ComboBoxTestNameSequence.Text, RichTextBoxFindings.Text, IIf(TextBoxResultMultiplyBy.Text.Trim = "", DBNull.Value, Val(TextBoxResultMultiplyBy.Text)), CheckBoxSingleTo2Digit.Checked, CheckBoxShowComma.Checked, ComboBoxNumberofSpace.Text, TextBoxMethodology.Text}
            cmd.Parameters.AddWithValue("@Value", Value)
        Next
        cmd.ExecuteNonQuery()
        Conn.Close()
        MessageBox.Show("Saved", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>Shows the clicked test in the fields, its days, reports and departments ticked, to be edited and saved again.</summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Header clicks have RowIndex -1 and are ignored.
        If e.RowIndex < 0 Then Exit Sub
        With DataGridView1.Rows(e.RowIndex)
            For Each Box As KeyValuePair(Of Control, String) In New Dictionary(Of Control, String) From {{TextBoxCode, "Code"}, {TextBoxTestTitle, "TestTitle"}, {TextBoxTEST_TITLE_DISPLAY, "TEST_TITLE_DISPLAY"}, {TextBoxTestName, "TestName"}, {ComboBoxTestNameSequence, "TEST_NAME_SEQUENCE"}, {ComboBoxTestType, "TestType"}, {RichTextBoxTestUnit, "TEST_UNIT"}, {TextBoxTestFee, "TestFee"}, {TextBoxDescription, "TestDescription"}, {TextBoxNormalRange, "NormalRange"}, {TextBoxMaxTestPerDay, "MaxTestPerDay"},
                    {TextBoxSundayMaxLimit, "TEST_SUNDAY_MAX"}, {TextBoxMondayMaxLimit, "TEST_MONDAY_MAX"}, {TextBoxTuesMaxLimit, "TEST_TUESDAY_MAX"}, {TextBoxWednesdayMaxLimit, "TEST_WEDNESDAY_MAX"}, {TextBoxThursdayMaxLimit, "TEST_THURSDAY_MAX"}, {TextBoxFridayMaxLimit, "TEST_FRIDAY_MAX"}, {TextBoxSaturdayMaxLimit, "TEST_SATURDAY_MAX"}, {TextBoxTestDisplayOrder, "TestDisplayOrder"}, {ComboBoxRoundLength, "TestResultRoundTo"}, {RichTextBoxFindings, "TEST_FINDINGS"},
                    {TextBoxTestMinValue, "TEST_MIN_VALUE"}, {TextBoxTestMaxValue, "TEST_MAX_VALUE"}, {TextBoxTestMinValueFemale, "TEST_MIN_VALUE_FEMALE"}, {TextBoxTestMaxValueFemale, "TEST_MAX_VALUE_FEMALE"}, {TextBoxTestMinValueChild, "TEST_MIN_VALUE_CHILD"}, {TextBoxTestMaxValueChild, "TEST_MAX_VALUE_CHILD"}, {TextBoxResultMultiplyBy, "ResultMultiplyBy"}, {TextBoxReportFormatFileName, "ReportFormatFileName"}, {ComboBoxNumberofSpace, "NumberofSpace"}, {TextBoxMethodology, "Methodology"}}
                ' Appending "" turns a DBNull or Nothing cell into empty text, so a null field
                ' clears its box.
                Box.Key.Text = .Cells(Box.Value).Value & ""
            Next
            For Each Box As KeyValuePair(Of CheckBox, String) In New Dictionary(Of CheckBox, String) From {{CheckBoxMachine1En, "TEST_MACHINE_1_EN"}, {CheckBoxSingleTo2Digit, "SingleTo2Digit"}, {CheckBoxShowComma, "ShowComma"}}
                ' A null flag leaves the box unticked. Any other value is read with CBool.
                Box.Key.Checked = Not IsDBNull(.Cells(Box.Value).Value) AndAlso CBool(.Cells(Box.Value).Value)
            Next
            AvaliableTestDays = .Cells("AvailableDays").Value & ""
            Dim Days As CheckBox() = {CheckBoxSunday, CheckBoxMonday, CheckBoxTuesday, CheckBoxWednesday, CheckBoxThursday, CheckBoxFriday, CheckBoxSaturday}
            For d As Integer = 0 To 6
                ' A day is ticked when its digit appears in the stored string, so "26" ticks
                ' Monday and Friday.
                Days(d).Checked = AvaliableTestDays.Contains(CStr(d + 1))
            Next
            ' Split on empty text returns one empty element, so no row matches unless its code is
            ' itself empty.
            ReportList = Split(.Cells("TestReports").Value & "", ",")
            DepartmentList = Split(.Cells("TestDepartments").Value & "", ",")
        End With
        ' Each report is ticked by an exact match of its code against the saved list, the same
        ' code the save handler collects. The grid's new-row placeholder is skipped.
        For Each Row As DataGridViewRow In DataGridView2.Rows
            If Not Row.IsNewRow Then Row.Cells("SelectItem").Value = Array.IndexOf(ReportList, Row.Cells("CodeReport").Value & "") >= 0
        Next
        For Each Row As DataGridViewRow In DataGridView3.Rows
            ' Departments are matched by name, because save stores department names rather than
            ' codes.
            If Not Row.IsNewRow Then Row.Cells("DepartmentSelect").Value = Array.IndexOf(DepartmentList, Row.Cells("DepartmentName").Value & "") >= 0
        Next
    End Sub

End Class
