' Keeps one school's basic record plus three sets of per-school details in a single form: academic
' classes, grading rules and marks distribution. Every read builds a fresh OleDb command on Conn,
' binds values with AddSqlParameters in placeholder order, fills a table and copies its rows into
' a grid by column name. TextBoxSchoolName drives the form: its TextChanged reloads the main grid,
' and a row-header double-click also loads the three detail sections. The basic, class and grading
' saves branch on NoRecordExists to pick INSERT or UPDATE, while the marks save deletes and
' reinserts. cmd and SqlText are reassigned by nearly every method, so a command must be rebuilt
' before its parameters are added.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Public Class SchoolInformation
    ''' <summary>
    ''' Index of the DataGridView1 column that the search box filters on. It starts at the first
    ''' column and changes only when a cell is clicked in DataGridView1_CellClick.
    ''' </summary>
    Dim col As Integer = 0

    Private Sub SchoolInformation_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ds.Tables.Clear()
    End Sub


    ''' <summary>
    ''' Loads every school into the grid, then blanks the edit boxes.
    ''' </summary>
    Private Sub SchoolInformation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized

        ds.Tables.Clear()
        SqlText = "SELECT [SchoolName],[SchoolDisplayName],[ChairmanName],[SchoolAddress] from SchoolBasicInformation"
        LoadDataP(SqlText)
        TextBoxSchoolName.Focus()
        ' LoadDataP may already have copied the first row into the edit boxes through
        ' LoadDataFromGrid. ClearFields runs after it so the form opens with empty fields.
        ClearFields()

    End Sub


    ''' <summary>
    ''' Returns True when the input is invalid, so callers exit on True. The only rule is a school
    ''' name that is not blank after trimming. On failure it shows the message and focuses that box.
    ''' </summary>
    Private Function NotValidData() As Boolean


        Dim NotValidDataRet As Boolean = False

        If Trim(TextBoxSchoolName.Text) = "" Then
            MessageBox.Show("Provide Institue name", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidDataRet = True
            TextBoxSchoolName.Focus()
            Return NotValidDataRet
        Else

        End If


        Return NotValidDataRet


    End Function


    ''' <summary>
    ''' Appends one OleDb parameter per value to the current cmd. OleDb ignores the "?" names and
    ''' binds strictly by position, so values must be passed in the same order as the placeholders
    ''' in the SQL. Because it only appends, cmd must be a newly created command; otherwise
    ''' parameters from an earlier call would still be bound ahead of these.
    ''' </summary>
    Private Sub AddSqlParameters(ByVal ParamArray SqlValues() As Object)
        For Each SqlValue As Object In SqlValues
            cmd.Parameters.AddWithValue("?", SqlValue)
        Next
    End Sub


    ''' <summary>
    ''' Runs a SELECT and rebuilds DataGridView1 from it. A parameter is bound only when
    ''' SchoolNameValue is given, so the unfiltered query must have no placeholder and the filtered
    ''' one exactly one.
    ''' </summary>
    Private Sub LoadDataP(SqlText As String, Optional SchoolNameValue As String = Nothing)
        ' A new DataSet on each call means Fill never adds to rows left over from an earlier load.
        Dim tables As New DataSet

        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        If SchoolNameValue IsNot Nothing Then
            AddSqlParameters(SchoolNameValue)
        End If

        da.SelectCommand = cmd
        da.Fill(tables, "SchoolBasicInformation")

        ' The grid is emptied before rows are added one per record, so it always mirrors only the
        ' latest result.
        DataGridView1.Rows.Clear()

        Dim SchoolAcademicClassRecord As DataTable = tables.Tables("SchoolBasicInformation")
        Dim jj As Integer = 0

        ' jj rises in step with ii, so grid row jj always holds record ii. For example, three
        ' records fill grid rows 0, 1 and 2.
        For ii As Integer = 0 To SchoolAcademicClassRecord.Rows.Count - 1
            DataGridView1.Rows.Add()
            DataGridView1.Item("SchoolName", jj).Value = SchoolAcademicClassRecord.Rows(ii)("SchoolName")
            DataGridView1.Item("ChairmanName", jj).Value = SchoolAcademicClassRecord.Rows(ii)("ChairmanName")
            DataGridView1.Item("SchoolAddress", jj).Value = SchoolAcademicClassRecord.Rows(ii)("SchoolAddress")
            DataGridView1.Item("SchoolDisplayName", jj).Value = SchoolAcademicClassRecord.Rows(ii)("SchoolDisplayName")
            jj = jj + 1
        Next
        SchoolAcademicClassRecord = Nothing

        ' With at least one row, the current grid row is copied into the edit boxes; with none,
        ' the boxes are blanked. A filtered lookup by a name that does not exist therefore shows
        ' empty fields.
        If tables.Tables("SchoolBasicInformation").Rows.Count > 0 Then
            LoadDataFromGrid()
        Else
            ClearFields()
        End If

    End Sub

    ''' <summary>
    ''' Copies the display name, chairman and address of the grid's current row into the edit boxes.
    ''' TextBoxSchoolName is left untouched, because setting it would raise TextChanged and reload
    ''' the grid again.
    ''' </summary>
    Private Sub LoadDataFromGrid()
        Dim CurrentRowIndex As Integer = Me.DataGridView1.CurrentRow.Index

        With DataGridView1
            Me.TextBoxSchoolDisplayName.Text = .Item("SchoolDisplayName", CurrentRowIndex).Value
            Me.TextBoxChairmanName.Text = .Item("ChairmanName", CurrentRowIndex).Value
            Me.TextBoxSchoolAddress.Text = .Item("SchoolAddress", CurrentRowIndex).Value
        End With

    End Sub

    ''' <summary>
    ''' Clearing the name raises TextBoxSchoolName_TextChanged with an empty string, which reloads
    ''' the full list of schools.
    ''' </summary>
    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        TextBoxSchoolName.Text = ""
    End Sub



    ''' <summary>
    ''' Picks the school of the current row and loads all three detail sections for it. This handler
    ''' and DataGridView1_RowHeaderMouseDoubleClick1 both handle the same event.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick

        Dim dgvc As DataGridViewCell
        dgvc = DataGridView1.CurrentCell

        ' A school name cell holding DBNull stops the handler before anything is loaded.
        If IsDBNull(DataGridView1.Item("SchoolName", dgvc.RowIndex).Value) = True Then

            Exit Sub
        End If

        ' Setting the text raises TextChanged, which narrows the grid to this school before the
        ' detail sections are loaded.
        TextBoxSchoolName.Text = DataGridView1.Item("SchoolName", dgvc.RowIndex).Value
        ShowSchoolDepartments(TextBoxSchoolName.Text)
        ShowSchoolGradingRules(TextBoxSchoolName.Text)
        ShowSchoolMarksDistribution(TextBoxSchoolName.Text)

    End Sub


    ''' <summary>
    ''' Opens FormSearchValue as a modal dialog for the double-clicked column. It passes the grid
    ''' and the column index, and labels the dialog with that column's header text.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick

        ' A column index of -1 is the row-header column, which has no values to search.
        If e.ColumnIndex = -1 Then
            Exit Sub
        End If

        Dim FormSearchValue As New FormSearchValue


        FormSearchValue.getGridColumnValues(DataGridView1, Me.DataGridView1.CurrentCell.ColumnIndex)
        FormSearchValue.LabelSearchField.Text = Me.DataGridView1.Columns(Me.DataGridView1.CurrentCell.ColumnIndex).HeaderText
        FormSearchValue.ShowDialog()


    End Sub



    ''' <summary>
    ''' Blanks only the three detail boxes. The school name stays, so clearing fields never triggers
    ''' a reload.
    ''' </summary>
    Private Sub ClearFields()
        TextBoxChairmanName.Text = ""
        TextBoxSchoolAddress.Text = ""
        TextBoxSchoolDisplayName.Text = ""

    End Sub


    ''' <summary>
    ''' Saves the basic school record, keyed by the trimmed school name. It inserts when
    ''' NoRecordExists returns True and otherwise asks before updating. Either way the grid is then
    ''' reloaded for that school.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click


        SingleQuoteReplace(Me)

        If NotValidData() = True Then
            Exit Sub
        End If


        Dim DefaultValue As String
        ' The trimmed name is used as the key both for the existence check and for the stored
        ' value, so " Abc " and "Abc" are treated as the same school.
        DefaultValue = Trim(TextBoxSchoolName.Text)

        Dim SqlValues() As Object


        If NoRecordExists("SchoolBasicInformation", "SchoolName", DefaultValue, "", "") = True Then

            If MessageBox.Show("Do you want to save new record?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            SqlText = "INSERT INTO SchoolBasicInformation ([SchoolName],[SchoolDisplayName],[ChairmanName],[SchoolAddress]) " & _
                            " VALUES (?, ?, ?, ?)"
            ' The order matches the INSERT column list: name, display name, chairman, address.
            SqlValues = New Object() {DefaultValue, Me.TextBoxSchoolDisplayName.Text, Me.TextBoxChairmanName.Text, Me.TextBoxSchoolAddress.Text}

        Else

            If MessageBox.Show("This Institue already exists, do you want to edit?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If


            SqlText = "UPDATE SchoolBasicInformation SET " & _
                    "ChairmanName = ?, " & _
                    "SchoolAddress = ?," & _
                    "SchoolDisplayName=?" & _
                    " WHERE  SchoolName = ?"
            ' The three SET values come first and the key last, because the WHERE placeholder is
            ' the fourth "?" in the UPDATE.
            SqlValues = New Object() {Me.TextBoxChairmanName.Text, Me.TextBoxSchoolAddress.Text, Me.TextBoxSchoolDisplayName.Text, DefaultValue}

        End If

        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        cmd.CommandType = CommandType.Text

        cmd.CommandText = SqlText
        ' Passing an Object() array to a ParamArray hands over the array itself, so each element
        ' becomes its own parameter. For the UPDATE that gives four parameters, not one.
        AddSqlParameters(SqlValues)

        Conn.Open()

        ' On a failed execute the message is shown, Conn is closed and the reload below is
        ' skipped.
        Try
            cmdresults = cmd.ExecuteNonQuery

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try

        Conn.Close()

        ' Writing back the trimmed name raises TextChanged only if the text actually changes, for
        ' example when surrounding spaces are removed.
        Me.TextBoxSchoolName.Text = DefaultValue

        SqlText = "SELECT [SchoolName],[SchoolDisplayName],[ChairmanName],[SchoolAddress] from SchoolBasicInformation WHERE SchoolName = ?"
        ' Reloads the grid filtered to the saved school, so the user sees the stored row and its
        ' fields.
        LoadDataP(SqlText, Trim(TextBoxSchoolName.Text))

    End Sub


    ''' <summary>
    ''' Hides grid rows whose value in column col does not match the typed text, ignoring case. The
    ''' rows stay in the grid and are only made invisible.
    ''' </summary>
    Private Sub TextBoxSearchValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSearchValue.TextChanged

        Dim search As String
        ' The search is wrapped in wildcards for Like. Typing "ab" gives the pattern "*AB*", which
        ' matches "CABIN" and "Lab".
        search = "*" & TextBoxSearchValue.Text.ToUpper & "*"

        Try
            For i As Integer = 0 To Me.DataGridView1.Rows.Count - 1
                ' Each row's visibility is recomputed from scratch, so deleting characters shows
                ' rows again.
                Me.DataGridView1.Rows(i).Visible = IIf(DataGridView1.Item(col, i).Value.ToString.ToUpper Like search, True, False)
            Next
        Catch ex As ArgumentException
            ' An incomplete pattern, such as an unclosed "[", leaves the rows as they are until
            ' the text forms a valid pattern.
        End Try
    End Sub

    ''' <summary>
    ''' Remembers the clicked column as the filter column and shows its header in the search group
    ''' box. Clicks on the header row (-1) or on the row headers (-1) are ignored.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If

        If e.ColumnIndex = -1 Then
            Exit Sub
        End If
        Me.GroupBoxSearch.Text = "Filter by - " & DataGridView1.Columns(e.ColumnIndex).HeaderText
        col = e.ColumnIndex

    End Sub


    ''' <summary>
    ''' Reloads DataGridView1 on every change of the name. An empty name lists all schools.
    ''' Otherwise the match is exact on the trimmed text, so typing "Ab" toward "Abc" shows no rows
    ''' and blank fields until the full name is typed.
    ''' </summary>
    Private Sub TextBoxSchoolName_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSchoolName.TextChanged
        If TextBoxSchoolName.Text = "" Then
            SqlText = "SELECT [SchoolName],[SchoolDisplayName],[ChairmanName],[SchoolAddress] from SchoolBasicInformation"
            LoadDataP(SqlText)
        Else
            SqlText = "SELECT [SchoolName],[SchoolDisplayName],[ChairmanName],[SchoolAddress] from SchoolBasicInformation WHERE SchoolName = ?"
            LoadDataP(SqlText, Trim(TextBoxSchoolName.Text))
        End If
    End Sub

    ''' <summary>
    ''' A second handler for the same row-header double-click. It only sets the school name, which
    ''' through TextChanged narrows the grid.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseDoubleClick1(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick

        Dim dgvc As DataGridViewCell
        dgvc = DataGridView1.CurrentCell

        If IsDBNull(DataGridView1.Item("SchoolName", dgvc.RowIndex).Value) = True Then

            Exit Sub
        End If

        TextBoxSchoolName.Text = DataGridView1.Item("SchoolName", dgvc.RowIndex).Value
    End Sub

    ''' <summary>
    ''' Loads the academic classes of one school into DataGridViewSchoolDepartments. The grid is
    ''' rebuilt row by row, with grid row jj matching record ii.
    ''' </summary>
    Private Sub ShowSchoolDepartments(SchoolName As String)
        SqlText = "SELECT [SchoolName],[SchoolAcademicClassWithSection],[DepartmentName],[DepartmentDisplayName],[DepartmentDescription] FROM [SchoolAcademicClass] where SchoolName = ?"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        AddSqlParameters(SchoolName)
        da.SelectCommand = cmd
        ' The table left by an earlier call is emptied first, because Fill adds rows to an
        ' existing table. Without this step the grid would also list the previously shown school's
        ' classes.
        If Not ds.Tables("SchoolAcademicClass") Is Nothing Then
            ds.Tables("SchoolAcademicClass").Clear()
        End If

        da.Fill(ds, "SchoolAcademicClass")

        DataGridViewSchoolDepartments.Rows.Clear()

        Dim SchoolAcademicClassRecord As DataTable = ds.Tables("SchoolAcademicClass")
        Dim jj As Integer = 0

        For ii As Integer = 0 To SchoolAcademicClassRecord.Rows.Count - 1
            DataGridViewSchoolDepartments.Rows.Add()
            DataGridViewSchoolDepartments.Item("SchoolAcademicClassWithSection", jj).Value = SchoolAcademicClassRecord.Rows(ii)("SchoolAcademicClassWithSection")
            DataGridViewSchoolDepartments.Item("DepartmentName", jj).Value = SchoolAcademicClassRecord.Rows(ii)("DepartmentName")
            DataGridViewSchoolDepartments.Item("DepartmentDisplayName", jj).Value = SchoolAcademicClassRecord.Rows(ii)("DepartmentDisplayName")
            DataGridViewSchoolDepartments.Item("DepartmentDescription", jj).Value = SchoolAcademicClassRecord.Rows(ii)("DepartmentDescription")
            jj = jj + 1
        Next
        SchoolAcademicClassRecord = Nothing

    End Sub


    ''' <summary>
    ''' Saves one academic class for the current school. The key is the school name together with
    ''' SchoolAcademicClassWithSection, so the same class name can exist under different schools.
    ''' </summary>
    Private Sub btnSaveDepartment_Click(sender As Object, e As EventArgs) Handles btnSaveDepartment.Click
        If Me.TextBoxSchoolName.Text = "" Then
            MessageBox.Show("Please select the Institue first")
            Exit Sub
        End If

        If NotValidSchoolDepartmentData() = True Then
            Exit Sub
        End If

        Dim SqlValues() As Object

        ' The pair of column-value arguments makes NoRecordExists check the school and the
        ' class-with-section together.
        If NoRecordExists("SchoolAcademicClass", "SchoolName", Me.TextBoxSchoolName.Text, "SchoolAcademicClassWithSection", Me.TextboxSchoolAcademicClassWithSection.Text) = True Then

            If MessageBox.Show("Do you want to save new record?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub

            End If


            SqlText = "INSERT INTO [SchoolAcademicClass] ([SchoolName],[SchoolAcademicClassWithSection],[DepartmentName],[DepartmentDisplayName],[DepartmentDescription]) VALUES (?, ?, ?, ?, ?)"
            ' The values follow the INSERT column order. Single quotes are stripped from every
            ' field except the class-with-section text, which is stored as typed.
            SqlValues = New Object() {Me.TextBoxSchoolName.Text.Replace("'", ""), _
                Me.TextboxSchoolAcademicClassWithSection.Text, _
                Me.TextBoxDepartmentName.Text.Replace("'", ""), _
                Me.TextBoxDepartmentDisplayName.Text.Replace("'", ""), _
                Me.TextBoxDescription.Text.ToString().Replace("'", "")}

        Else

            If MessageBox.Show("This Institue already exists, do you want to edit?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            ' The three SET values are bound first, then the two WHERE keys, matching the five "?"
            ' in order.
            SqlText = "UPDATE SchoolAcademicClass SET DepartmentName=? , DepartmentDisplayName = ?, DepartmentDescription = ? WHERE  SchoolName = ? and SchoolAcademicClassWithSection=?"
            SqlValues = New Object() {Me.TextBoxDepartmentName.Text, _
                Me.TextBoxDepartmentDisplayName.Text.Replace("'", ""), _
                Me.TextBoxDescription.Text.Replace("'", ""), _
                Me.TextBoxSchoolName.Text, _
                Me.TextboxSchoolAcademicClassWithSection.Text}

        End If
        ' The grid refresh sits inside the Try, so it runs only after a successful execute. Any
        ' error closes Conn and leaves the grid as it was.
        Try
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.CommandText = SqlText
            AddSqlParameters(SqlValues)
            Conn.Open()
            cmdresults = cmd.ExecuteNonQuery
            Conn.Close()
            ShowSchoolDepartments(TextBoxSchoolName.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try

    End Sub


    ''' <summary>
    ''' Returns True when the department name is blank after trimming. It shows the message and
    ''' focuses the box, and nothing else is checked.
    ''' </summary>
    Private Function NotValidSchoolDepartmentData() As Boolean


        Dim NotValidSchoolDepartmentDataRet As Boolean = False

        If Trim(TextBoxDepartmentName.Text) = "" Then
            MessageBox.Show("Provide Batch/Academic Class Name", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidSchoolDepartmentDataRet = True
            TextBoxDepartmentName.Focus()
            Return NotValidSchoolDepartmentDataRet
        Else

        End If


        Return NotValidSchoolDepartmentDataRet


    End Function

    ''' <summary>
    ''' Copies the double-clicked class row into the edit boxes, so a following save hits the UPDATE
    ''' branch for the same key. A department name cell holding DBNull stops it.
    ''' </summary>
    Private Sub DataGridViewSchoolDepartments_RowHeaderMouseDoubleClick1(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridViewSchoolDepartments.RowHeaderMouseDoubleClick
        Dim dgvc As DataGridViewCell
        dgvc = DataGridViewSchoolDepartments.CurrentCell

        If IsDBNull(DataGridViewSchoolDepartments.Item("DepartmentName", dgvc.RowIndex).Value) = True Then

            Exit Sub
        End If

        Me.TextboxSchoolAcademicClassWithSection.Text = DataGridViewSchoolDepartments.Item("SchoolAcademicClassWithSection", dgvc.RowIndex).Value
        Me.TextBoxDepartmentName.Text = DataGridViewSchoolDepartments.Item("DepartmentName", dgvc.RowIndex).Value
        Me.TextBoxDepartmentDisplayName.Text = DataGridViewSchoolDepartments.Item("DepartmentDisplayName", dgvc.RowIndex).Value
        Me.TextBoxDescription.Text = DataGridViewSchoolDepartments.Item("DepartmentDescription", dgvc.RowIndex).Value
    End Sub

    ''' <summary>
    ''' Saves one grading rule, keyed by the school name and the grade letter. Minimum and maximum
    ''' are bound as the raw text of their boxes after the numeric check.
    ''' </summary>
    Private Sub ButtonGradingRule_Click(sender As Object, e As EventArgs) Handles ButtonGradingRule.Click
        If Me.TextBoxSchoolName.Text = "" Then
            MessageBox.Show("Please select the Institue first")
            Exit Sub
        End If

        If NotValidSchoolGradingRuleData() = True Then
            Exit Sub
        End If

        Dim SqlValues() As Object

        ' The school name and grade letter together choose between INSERT and UPDATE.
        If NoRecordExists("SchoolMarksGradingRule", "SchoolName", Me.TextBoxSchoolName.Text, "GradeLetter", Me.TextBoxGradeLetter.Text) = True Then

            If MessageBox.Show("Do you want to save new record?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub

            End If


            SqlText = "INSERT INTO [SchoolMarksGradingRule] ([SchoolName],[GradeLetter],[MinimumValue],[MaximumValue]) VALUES (?, ?, ?, ?)"
            ' The values follow the INSERT column order: school, grade letter, minimum, maximum.
            SqlValues = New Object() {Me.TextBoxSchoolName.Text.Replace("'", ""), _
                Me.TextBoxGradeLetter.Text.Replace("'", ""), Me.TextBoxMinimumValue.Text, Me.TextBoxMaximumValue.Text}

        Else

            If MessageBox.Show("This grade letter already exists, do you want to edit?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            ' The minimum and maximum SET values are bound before the two WHERE keys.
            SqlText = "UPDATE SchoolMarksGradingRule SET MinimumValue = ?, MaximumValue = ? WHERE SchoolName=? and  GradeLetter = ?"
            SqlValues = New Object() {Me.TextBoxMinimumValue.Text, Me.TextBoxMaximumValue.Text, Me.TextBoxSchoolName.Text, Me.TextBoxGradeLetter.Text}

        End If
        Try
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.CommandText = SqlText
            AddSqlParameters(SqlValues)
            Conn.Open()
            cmdresults = cmd.ExecuteNonQuery
            Conn.Close()
            ShowSchoolGradingRules(TextBoxSchoolName.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Checks in order, stopping at the first failure: the grade letter is not blank, the minimum
    ''' passes IsNumeric, then the maximum passes IsNumeric. For example, a minimum of "4O" (letter
    ''' O) fails at the second check and focuses the minimum box.
    ''' </summary>
    Private Function NotValidSchoolGradingRuleData() As Boolean


        Dim NotValidSchoolGradingRuleDataRet As Boolean = False

        If Trim(TextBoxGradeLetter.Text) = "" Then
            MessageBox.Show("Provide Grade Letter", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidSchoolGradingRuleDataRet = True
            TextBoxGradeLetter.Focus()
            Return NotValidSchoolGradingRuleDataRet
        ElseIf IsNumeric(Me.TextBoxMinimumValue.Text) = False Then
            MessageBox.Show("Provide Minimum Value in number", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidSchoolGradingRuleDataRet = True
            TextBoxMinimumValue.Focus()
            Return NotValidSchoolGradingRuleDataRet
        ElseIf IsNumeric(Me.TextBoxMaximumValue.Text) = False Then
            MessageBox.Show("Provide Maximum Value in number", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidSchoolGradingRuleDataRet = True
            TextBoxMaximumValue.Focus()
            Return NotValidSchoolGradingRuleDataRet
        Else

        End If


        Return NotValidSchoolGradingRuleDataRet


    End Function
    ''' <summary>
    ''' Loads the grading rules of one school into DataGridViewSchoolGradingRule. It follows the
    ''' same steps as ShowSchoolDepartments.
    ''' </summary>
    Private Sub ShowSchoolGradingRules(school As String)
        SqlText = "SELECT [GradeLetter],[MinimumValue],[MaximumValue] FROM [SchoolMarksGradingRule] Where SchoolName=?"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        AddSqlParameters(school)
        da.SelectCommand = cmd
        ' The old rows are cleared because Fill adds to an existing table.
        If Not ds.Tables("SchoolMarksGradingRule") Is Nothing Then
            ds.Tables("SchoolMarksGradingRule").Clear()
        End If

        da.Fill(ds, "SchoolMarksGradingRule")

        DataGridViewSchoolGradingRule.Rows.Clear()

        Dim SchoolMarksGradingRuleRecord As DataTable = ds.Tables("SchoolMarksGradingRule")
        Dim jj As Integer = 0

        For ii As Integer = 0 To SchoolMarksGradingRuleRecord.Rows.Count - 1
            DataGridViewSchoolGradingRule.Rows.Add()
            DataGridViewSchoolGradingRule.Item("GradeLetter", jj).Value = SchoolMarksGradingRuleRecord.Rows(ii)("GradeLetter")
            DataGridViewSchoolGradingRule.Item("MinimumValue", jj).Value = SchoolMarksGradingRuleRecord.Rows(ii)("MinimumValue")
            DataGridViewSchoolGradingRule.Item("MaximumValue", jj).Value = SchoolMarksGradingRuleRecord.Rows(ii)("MaximumValue")

            jj = jj + 1
        Next
        SchoolMarksGradingRuleRecord = Nothing
    End Sub
    ''' <summary>
    ''' Fills the exam title and marks boxes from the school's marks distribution, or blanks them
    ''' when none is stored. It then resizes the visible boxes to the exam count.
    ''' </summary>
    Private Sub ShowSchoolMarksDistribution(school As String)
        ' The count defaults to 4 and is replaced only when a stored row exists, so a school with
        ' no record shows four exam slots.
        Me.ComboBoxTotalExam.Text = 4
        SqlText = "SELECT [SchoolName],[TotalExam],[Exam1Title],[Exam1Marks],[Exam2Title],[Exam2Marks]," & _
            "[Exam3Title],[Exam3Marks],[Exam4Title],[Exam4Marks],[Exam5Title],[Exam5Marks]," & _
            "[Exam6Title],[Exam6Marks],[Exam7Title],[Exam7Marks]," & _
            "[Exam8Title],[Exam8Marks]" & _
            " FROM [SchoolMarksDistribution] " & _
            " WHERE SchoolName = ?"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        AddSqlParameters(school)
        da.SelectCommand = cmd
        If Not ds.Tables("SchoolMarksDistribution") Is Nothing Then
            ds.Tables("SchoolMarksDistribution").Clear()
        End If

        da.Fill(ds, "SchoolMarksDistribution")


        ' Only the first row is read; the marks save keeps one row per school by deleting before
        ' inserting.
        If ds.Tables("SchoolMarksDistribution").Rows.Count > 0 Then

            Dim SchoolMarksDistributionRecord As DataTable = ds.Tables("SchoolMarksDistribution")

            Me.ComboBoxTotalExam.Text = SchoolMarksDistributionRecord.Rows(0)("TotalExam")
            ' IIf evaluates both branches, but both are plain reads here. DBNull becomes an empty
            ' string so the text box can take it.
            Me.TextBoxExam1Title.Text = IIf(IsDBNull(SchoolMarksDistributionRecord.Rows(0)("Exam1Title")), "", SchoolMarksDistributionRecord.Rows(0)("Exam1Title"))
            Me.TextBoxExam1Marks.Text = IIf(IsDBNull(SchoolMarksDistributionRecord.Rows(0)("Exam1Marks")), "", SchoolMarksDistributionRecord.Rows(0)("Exam1Marks"))
            Me.TextBoxExam2Title.Text = IIf(IsDBNull(SchoolMarksDistributionRecord.Rows(0)("Exam2Title")), "", SchoolMarksDistributionRecord.Rows(0)("Exam2Title"))
            Me.TextBoxExam2Marks.Text = IIf(IsDBNull(SchoolMarksDistributionRecord.Rows(0)("Exam2Marks")), "", SchoolMarksDistributionRecord.Rows(0)("Exam2Marks"))
            Me.TextBoxExam3Title.Text = IIf(IsDBNull(SchoolMarksDistributionRecord.Rows(0)("Exam3Title")), "", SchoolMarksDistributionRecord.Rows(0)("Exam3Title"))
            Me.TextBoxExam3Marks.Text = IIf(IsDBNull(SchoolMarksDistributionRecord.Rows(0)("Exam3Marks")), "", SchoolMarksDistributionRecord.Rows(0)("Exam3Marks"))
            Me.TextBoxExam4Title.Text = IIf(IsDBNull(SchoolMarksDistributionRecord.Rows(0)("Exam4Title")), "", SchoolMarksDistributionRecord.Rows(0)("Exam4Title"))
            Me.TextBoxExam4Marks.Text = IIf(IsDBNull(SchoolMarksDistributionRecord.Rows(0)("Exam4Marks")), "", SchoolMarksDistributionRecord.Rows(0)("Exam4Marks"))
            Me.TextBoxExam5Title.Text = IIf(IsDBNull(SchoolMarksDistributionRecord.Rows(0)("Exam5Title")), "", SchoolMarksDistributionRecord.Rows(0)("Exam5Title"))
            Me.TextBoxExam5Marks.Text = IIf(IsDBNull(SchoolMarksDistributionRecord.Rows(0)("Exam5Marks")), "", SchoolMarksDistributionRecord.Rows(0)("Exam5Marks"))
            Me.TextBoxExam6Title.Text = IIf(IsDBNull(SchoolMarksDistributionRecord.Rows(0)("Exam6Title")), "", SchoolMarksDistributionRecord.Rows(0)("Exam6Title"))
            Me.TextBoxExam6Marks.Text = IIf(IsDBNull(SchoolMarksDistributionRecord.Rows(0)("Exam6Marks")), "", SchoolMarksDistributionRecord.Rows(0)("Exam6Marks"))
            Me.TextBoxExam7Title.Text = IIf(IsDBNull(SchoolMarksDistributionRecord.Rows(0)("Exam7Title")), "", SchoolMarksDistributionRecord.Rows(0)("Exam7Title"))
            Me.TextBoxExam7Marks.Text = IIf(IsDBNull(SchoolMarksDistributionRecord.Rows(0)("Exam7Marks")), "", SchoolMarksDistributionRecord.Rows(0)("Exam7Marks"))
            Me.TextBoxExam8Title.Text = IIf(IsDBNull(SchoolMarksDistributionRecord.Rows(0)("Exam8Title")), "", SchoolMarksDistributionRecord.Rows(0)("Exam8Title"))
            Me.TextBoxExam8Marks.Text = IIf(IsDBNull(SchoolMarksDistributionRecord.Rows(0)("Exam8Marks")), "", SchoolMarksDistributionRecord.Rows(0)("Exam8Marks"))

            SchoolMarksDistributionRecord = Nothing
        Else
            Me.TextBoxExam1Title.Text = ""
            Me.TextBoxExam1Marks.Text = ""
            Me.TextBoxExam2Title.Text = ""
            Me.TextBoxExam2Marks.Text = ""
            Me.TextBoxExam3Title.Text = ""
            Me.TextBoxExam3Marks.Text = ""
            Me.TextBoxExam4Title.Text = ""
            Me.TextBoxExam4Marks.Text = ""
            Me.TextBoxExam5Title.Text = ""
            Me.TextBoxExam5Marks.Text = ""
            Me.TextBoxExam6Title.Text = ""
            Me.TextBoxExam6Marks.Text = ""
            Me.TextBoxExam7Title.Text = ""
            Me.TextBoxExam7Marks.Text = ""
            Me.TextBoxExam8Title.Text = ""
            Me.TextBoxExam8Marks.Text = ""
        End If
        ' Runs in both branches so the visible exam slots always match the count now in
        ' ComboBoxTotalExam.
        RedesignTools()
    End Sub

    ''' <summary>
    ''' Shows each control in GroupBox1 whose Tag, read by Val, is not above the exam count, and
    ''' hides the rest. For example, with a count of 3, controls tagged "1" to "3" stay visible and
    ''' those tagged "4" to "8" are hidden. A tag that Val reads as 0 stays visible.
    ''' </summary>
    Private Sub RedesignTools()


        For Each control As Control In Me.GroupBox1.Controls
            control.Visible = True
            If Val(control.Tag) > Val(Me.ComboBoxTotalExam.Text) Then
                control.Visible = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Changing the exam count shows or hides the exam slots at once.
    ''' </summary>
    Private Sub ComboBoxTotalExam_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxTotalExam.SelectedIndexChanged
        RedesignTools()
    End Sub
    ''' <summary>
    ''' Returns True when the marks distribution cannot be saved. Only exams 2 to 8 are checked for
    ''' titles, each only while its title box is visible. The marks box is checked only inside the
    ''' blank-title branch. The first failing exam stops the check.
    ''' </summary>
    Private Function NotValidMarksDistributionData() As Boolean


        Dim NotValidMarksDistributionDataRet As Boolean = False
        If Me.TextBoxExam2Title.Visible = True Then
            If Trim(TextBoxExam2Title.Text) = "" Then
                MessageBox.Show("Provide Exam 2 Title", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                TextBoxExam2Title.Focus()
                If IsNumeric(Me.TextBoxExam2Marks.Text) = False Then
                    MessageBox.Show("Provide Exam 2 Marks", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    TextBoxExam2Marks.Focus()
                End If
                NotValidMarksDistributionDataRet = True
                Return NotValidMarksDistributionDataRet
            End If
        Else
            ' A hidden slot is reset to an empty title and 0 marks. Setting the marks raises the
            ' TextChanged handler, so the total is recomputed before the 100 check below. Marks
            ' left in slots that were hidden afterwards therefore no longer count.
            TextBoxExam2Title.Text = ""
            TextBoxExam2Marks.Text = 0
        End If
        If Me.TextBoxExam3Title.Visible = True Then
            If Trim(TextBoxExam3Title.Text) = "" Then
                MessageBox.Show("Provide Exam 3 Title", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                TextBoxExam3Title.Focus()
                If IsNumeric(Me.TextBoxExam3Marks.Text) = False Then
                    MessageBox.Show("Provide Exam 3 Marks", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    TextBoxExam3Marks.Focus()
                End If
                NotValidMarksDistributionDataRet = True
                Return NotValidMarksDistributionDataRet
            End If
        Else
            TextBoxExam3Title.Text = ""
            TextBoxExam3Marks.Text = 0
        End If
        If Me.TextBoxExam4Title.Visible = True Then
            If Trim(TextBoxExam4Title.Text) = "" Then
                MessageBox.Show("Provide Exam 4 Title", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                TextBoxExam4Title.Focus()
                If IsNumeric(Me.TextBoxExam4Marks.Text) = False Then
                    MessageBox.Show("Provide Exam 4 Marks", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    TextBoxExam4Marks.Focus()
                End If
                NotValidMarksDistributionDataRet = True
                Return NotValidMarksDistributionDataRet
            End If
        Else
            TextBoxExam4Title.Text = ""
            TextBoxExam4Marks.Text = 0
        End If
        If Me.TextBoxExam5Title.Visible = True Then
            If Trim(TextBoxExam5Title.Text) = "" Then
                MessageBox.Show("Provide Exam 5 Title", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                TextBoxExam5Title.Focus()
                If IsNumeric(Me.TextBoxExam5Marks.Text) = False Then
                    MessageBox.Show("Provide Exam 5 Marks", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    TextBoxExam5Marks.Focus()
                End If
                NotValidMarksDistributionDataRet = True
                Return NotValidMarksDistributionDataRet
            End If
        Else
            TextBoxExam5Title.Text = ""
            TextBoxExam5Marks.Text = 0
        End If
        If Me.TextBoxExam6Title.Visible = True Then
            If Trim(TextBoxExam6Title.Text) = "" Then
                MessageBox.Show("Provide Exam 6 Title", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                TextBoxExam6Title.Focus()
                If IsNumeric(Me.TextBoxExam6Marks.Text) = False Then
                    MessageBox.Show("Provide Exam 6 Marks", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    TextBoxExam6Marks.Focus()
                End If
                NotValidMarksDistributionDataRet = True
                Return NotValidMarksDistributionDataRet
            End If
        Else
            TextBoxExam6Title.Text = ""
            TextBoxExam6Marks.Text = 0
        End If
        If Me.TextBoxExam7Title.Visible = True Then
            If Trim(TextBoxExam7Title.Text) = "" Then
                MessageBox.Show("Provide Exam 7 Title", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                TextBoxExam7Title.Focus()
                If IsNumeric(Me.TextBoxExam7Marks.Text) = False Then
                    MessageBox.Show("Provide Exam 7 Marks", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    TextBoxExam7Marks.Focus()
                End If
                NotValidMarksDistributionDataRet = True
                Return NotValidMarksDistributionDataRet
            End If
        Else
            TextBoxExam7Title.Text = ""
            TextBoxExam7Marks.Text = 0
        End If
        If Me.TextBoxExam8Title.Visible = True Then
            If Trim(TextBoxExam8Title.Text) = "" Then
                MessageBox.Show("Provide Exam 8 Title", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                TextBoxExam8Title.Focus()
                If IsNumeric(Me.TextBoxExam8Marks.Text) = False Then
                    MessageBox.Show("Provide Exam 8 Marks", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    TextBoxExam8Marks.Focus()
                End If
                NotValidMarksDistributionDataRet = True
                Return NotValidMarksDistributionDataRet
            End If
        Else
            TextBoxExam8Title.Text = ""
            TextBoxExam8Marks.Text = 0
        End If
        ' The visible marks must add up to exactly 100. For example, three exams with 30, 30 and
        ' 40 pass, while 30, 30 and 30 give 90 and fail.
        If Val(Me.TextBoxTotalMarks.Text) <> 100 Then
            MessageBox.Show("Total Marks is not 100", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxExam1Marks.Focus()
            NotValidMarksDistributionDataRet = True
            Return NotValidMarksDistributionDataRet
        Else

        End If


        Return NotValidMarksDistributionDataRet


    End Function

    ''' <summary>
    ''' Replaces the current school's marks distribution with the values on screen. The same
    ''' confirmation is asked whether or not a record already exists.
    ''' </summary>
    Private Sub ButtonMarksDistributionSave_Click(sender As Object, e As EventArgs) Handles ButtonMarksDistributionSave.Click
        If Me.TextBoxSchoolName.Text = "" Then
            MessageBox.Show("Please select the Institute first")
            Exit Sub
        End If

        If NotValidMarksDistributionData() = True Then
            Exit Sub
        End If


        If MessageBox.Show("Do you want to save new record?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub

        End If


        ' One statement text with 19 placeholders: one for the DELETE's school name, then 18 for
        ' the INSERT columns.
        SqlText = "Delete From SchoolMarksDistribution where  SchoolName=? ;" & _
            " INSERT INTO [SchoolMarksDistribution] ([SchoolName],[TotalExam],[Exam1Title],[Exam1Marks],[Exam2Title],[Exam2Marks],[Exam3Title],[Exam3Marks],[Exam4Title],[Exam4Marks],[Exam5Title],[Exam5Marks],[Exam6Title],[Exam6Marks],[Exam7Title],[Exam7Marks],[Exam8Title],[Exam8Marks]) VALUES (" & _
            "?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"

        ' The first value binds the DELETE's WHERE and the second the inserted SchoolName. Marks
        ' go through Val, so a blank hidden slot is stored as 0.
        Dim SqlValues() As Object = New Object() {Me.TextBoxSchoolName.Text, _
            Me.TextBoxSchoolName.Text.Replace("'", ""), _
            Me.ComboBoxTotalExam.Text, _
            Me.TextBoxExam1Title.Text.Replace("'", ""), Val(Me.TextBoxExam1Marks.Text), _
            Me.TextBoxExam2Title.Text.Replace("'", ""), Val(Me.TextBoxExam2Marks.Text), _
            Me.TextBoxExam3Title.Text.Replace("'", ""), Val(Me.TextBoxExam3Marks.Text), _
            Me.TextBoxExam4Title.Text.Replace("'", ""), Val(Me.TextBoxExam4Marks.Text), _
            Me.TextBoxExam5Title.Text.Replace("'", ""), Val(Me.TextBoxExam5Marks.Text), _
            Me.TextBoxExam6Title.Text.Replace("'", ""), Val(Me.TextBoxExam6Marks.Text), _
            Me.TextBoxExam7Title.Text.Replace("'", ""), Val(Me.TextBoxExam7Marks.Text), _
            Me.TextBoxExam8Title.Text.Replace("'", ""), Val(Me.TextBoxExam8Marks.Text)}

        ' The marks section is reloaded only after a successful execute. Any error closes Conn and
        ' leaves the screen as it was.
        Try
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.CommandText = SqlText
            AddSqlParameters(SqlValues)
            Conn.Open()
            cmdresults = cmd.ExecuteNonQuery
            Conn.Close()
            ShowSchoolMarksDistribution(TextBoxSchoolName.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Keeps TextBoxTotalMarks equal to the sum of all eight marks boxes, read with Val. For
    ''' example, "30", "30", "40" and five blanks give 100, since Val("") is 0 and Val("12abc") is
    ''' 12. The sum includes hidden boxes, which the validation resets to 0.
    ''' </summary>
    Private Sub TextBoxExam1Marks_TextChanged(sender As Object, e As EventArgs) Handles TextBoxExam1Marks.TextChanged, _
        TextBoxExam2Marks.TextChanged, TextBoxExam3Marks.TextChanged, TextBoxExam4Marks.TextChanged, _
    TextBoxExam5Marks.TextChanged, TextBoxExam6Marks.TextChanged, TextBoxExam7Marks.TextChanged, TextBoxExam8Marks.TextChanged

        Me.TextBoxTotalMarks.Text = Val(Me.TextBoxExam1Marks.Text) + Val(Me.TextBoxExam2Marks.Text) + Val(Me.TextBoxExam3Marks.Text) + Val(Me.TextBoxExam4Marks.Text) + Val(Me.TextBoxExam5Marks.Text) + Val(Me.TextBoxExam6Marks.Text) + Val(Me.TextBoxExam7Marks.Text) + Val(Me.TextBoxExam8Marks.Text)

    End Sub
End Class
