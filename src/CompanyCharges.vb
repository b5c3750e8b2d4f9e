' Maintains the CompanyCharges table: it lists charges in a grid, copies the current row into edit
' fields, and inserts or updates a row on save. Every reload goes through LoadDataP, which fills
' the shared dataset table through the shared adapter, copies the rows into the grid by hand, and
' then fills the fields from the current grid row. Typing a charge head reruns the query filtered
' to that head, so the grid and fields follow the text box. When passCombobox has set a checker of
' 1, closing the form reloads the table into the caller's combo box.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Public Class CompanyCharges

    'the following variables are passed to this form
    Private Checker As Integer = 0

    'the following objects are passed to this form
    Dim cbo As ComboBox

    ''' <summary>
    ''' Index of the grid column the search box matches against; 0 is the first column until a cell
    ''' click changes it.
    ''' </summary>
    Private col As Integer = 0

    ''' <summary>
    ''' Acts only when passCombobox supplied a checker of 1, so a charge saved here shows up in the
    ''' caller's combo box; an empty table leaves that combo box empty.
    ''' </summary>
    Private Sub Brand_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Checker = 1 Then
            SqlText = "SELECT [ChargeHead],[ChargeGroup],[ChargeAmount],[ChargeStatus] FROM [CompanyCharges]"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' Fill appends to an existing table, so it is cleared first to stop rows from doubling
            ' on each reload.
            If ds.Tables("CompanyCharges") IsNot Nothing Then
                ds.Tables("CompanyCharges").Clear()
            End If
            da.Fill(ds, "CompanyCharges")
            Try
                ' A bound combo box's Items cannot be cleared, so the binding is removed before
                ' Items.Clear.
                cbo.DataSource = Nothing
                cbo.Items.Clear()
                If ds.Tables("CompanyCharges").Rows.Count > 0 Then
                    PopulateCombo(cbo, ds, "CompanyCharges", "ChargeHead")
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' The search caption names column 0 because col starts there.
    ''' </summary>
    Private Sub Brand_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        SqlText = "SELECT [ChargeHead],[ChargeGroup],[ChargeAmount],[ChargeStatus] FROM [CompanyCharges]"
        LoadDataP(SqlText)
        Me.WindowState = FormWindowState.Maximized
        GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(0).HeaderText
        TextBoxChargeHead.Focus()
    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        ' The command starts with whatever SqlText holds; its text is replaced with sql further
        ' down, and only the parameters added below are kept.
        Dim cmd = New OleDb.OleDbCommand(SqlText, Conn)
        SingleQuoteReplace(Me)
        If NotValidData() Then Exit Sub
        Dim sql As String
        ' The charge head is the key, so an existing head leads to an update after the user
        ' confirms.
        If NoRecordExists("CompanyCharges", "ChargeHead", TextBoxChargeHead.Text, "", "") Then
            sql = "INSERT INTO CompanyCharges ([ChargeHead],[ChargeGroup],[ChargeAmount],[ChargeStatus]) VALUES (?, ?, ?, ?)"
            cmd.Parameters.AddWithValue("@ChargeHead", TextBoxChargeHead.Text)
            cmd.Parameters.AddWithValue("@ChargeGroup", TextBoxChargeGroup.Text)
            cmd.Parameters.AddWithValue("@ChargeAmount", TextBoxChargeAmount.Text)
            ' The status is stored as the Boolean's text, "True" or "False", which CBool reads
            ' back in LoadDataFromGrid.
            cmd.Parameters.AddWithValue("@ChargeStatus", CStr(CheckBoxChargeStatus.Checked))
        Else
            'record exists, need to update

            If MessageBox.Show("Code exists, do you want to overwrite?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then Exit Sub

            ' OleDb placeholders are positional, so the head is added last to match its place in
            ' the WHERE clause.
            sql = "UPDATE CompanyCharges SET ChargeGroup = ?, ChargeAmount = ?, ChargeStatus = ? Where ChargeHead = ?"
            cmd.Parameters.AddWithValue("@ChargeGroup", TextBoxChargeGroup.Text)
            cmd.Parameters.AddWithValue("@ChargeAmount", TextBoxChargeAmount.Text)
            cmd.Parameters.AddWithValue("@ChargeStatus", CStr(CheckBoxChargeStatus.Checked))
            cmd.Parameters.AddWithValue("@ChargeHead", TextBoxChargeHead.Text)

        End If

        With cmd
            .CommandType = CommandType.Text
            .CommandText = sql
        End With
        ' The connection is open only around the execute and is closed on both the failure and
        ' success paths.
        Conn.Open()
        Dim rowaffected As Integer
        Try

            rowaffected = cmd.ExecuteNonQuery
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        ' After a save the grid shows only the saved head, and LoadDataP puts its values back into
        ' the fields.
        SqlText = "SELECT [ChargeHead],[ChargeGroup],[ChargeAmount],[ChargeStatus] FROM [CompanyCharges] WHERE ChargeHead = ?"
        Dim selectCommand As New OleDb.OleDbCommand(SqlText, Conn)
        selectCommand.Parameters.AddWithValue("@ChargeHead", Trim(TextBoxChargeHead.Text))
        LoadDataP(selectCommand)
    End Sub

    ''' <summary>
    ''' Stops at the first failed check and focuses that box; for example a head of "   " fails, and
    ''' an amount of "12.5" passes while "abc" fails.
    ''' </summary>
    Private Function NotValidData() As Boolean
        If Trim(TextBoxChargeHead.Text) = "" Then
            MessageBox.Show("Provide Charge Head", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxChargeHead.Focus()
            Exit Function
        End If
        If Not IsNumeric(TextBoxChargeAmount.Text) Then
            MessageBox.Show("Provide Charge Amount", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxChargeAmount.Focus()
            Exit Function
        End If

        NotValidData = False
    End Function


    ''' <summary>
    ''' Wraps plain SQL in a command on the shared connection so both overloads fill the grid the
    ''' same way.
    ''' </summary>
    Private Sub LoadDataP(SqlText As String)
        LoadDataP(New OleDb.OleDbCommand(SqlText, Conn))
    End Sub

    ''' <summary>
    ''' Replaces the shared command and the adapter's select command, so a parameterised command
    ''' from the caller is the one Fill runs.
    ''' </summary>
    Private Sub LoadDataP(selectCommand As OleDb.OleDbCommand)
        cmd = selectCommand
        da.SelectCommand = cmd
        If ds.Tables("CompanyCharges") IsNot Nothing Then
            ds.Tables("CompanyCharges").Clear()
        End If
        da.Fill(ds, "CompanyCharges")
        DataGridView1.Rows.Clear()
        Dim dt As DataTable = ds.Tables("CompanyCharges")
        Dim i = 0
        For j As Integer = 0 To dt.Rows.Count - 1
            DataGridView1.Rows.Add()
            DataGridView1.Item("ChargeHead", i).Value = dt.Rows(j)("ChargeHead")
            DataGridView1.Item("ChargeGroup", i).Value = dt.Rows(j)("ChargeGroup")
            DataGridView1.Item("ChargeAmount", i).Value = dt.Rows(j)("ChargeAmount")
            DataGridView1.Item("ChargeStatus", i).Value = dt.Rows(j)("ChargeStatus")
            i += 1
        Next
        dt = Nothing
        ' Only runs with rows present, because an empty grid has no current row to read.
        If ds.Tables("CompanyCharges").Rows.Count > 0 Then LoadDataFromGrid()
    End Sub

    ''' <summary>
    ''' Leaves the head box alone because it drives the query; writing to it would start another
    ''' TextChanged reload.
    ''' </summary>
    Private Sub LoadDataFromGrid()
        Dim RowIndex As Integer
        RowIndex = DataGridView1.CurrentRow.Index
        With DataGridView1
            TextBoxChargeGroup.Text = .Item("ChargeGroup", RowIndex).Value
            TextBoxChargeAmount.Text = .Item("ChargeAmount", RowIndex).Value
            CheckBoxChargeStatus.Checked = CBool(.Item("ChargeStatus", RowIndex).Value)
        End With
    End Sub

    ''' <summary>
    ''' Each keystroke requeries with an exact, trimmed match, so partial text such as "Fre" while
    ''' typing "Freight" shows an empty grid, and the fields keep their last values until a full
    ''' head matches.
    ''' </summary>
    Private Sub txtCompanyTitle_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxChargeHead.TextChanged
        If TextBoxChargeHead.Text = "" Then
            SqlText = "SELECT [ChargeHead],[ChargeGroup],[ChargeAmount],[ChargeStatus] FROM [CompanyCharges]"
            LoadDataP(SqlText)
        Else
            SqlText = "SELECT [ChargeHead],[ChargeGroup],[ChargeAmount],[ChargeStatus] FROM [CompanyCharges] WHERE ChargeHead = ?"
            Dim selectCommand As New OleDb.OleDbCommand(SqlText, Conn)
            selectCommand.Parameters.AddWithValue("@ChargeHead", Trim(TextBoxChargeHead.Text))
            LoadDataP(selectCommand)
        End If
    End Sub

    ''' <summary>
    ''' Clearing the head starts TextChanged, which reloads every charge.
    ''' </summary>
    Private Sub DataGridView1_DoubleClick(sender As System.Object, e As System.EventArgs) Handles DataGridView1.DoubleClick
        TextBoxChargeHead.Text = ""
    End Sub

    ''' <summary>
    ''' Putting the first column's head into the text box starts a filtered reload that fills the
    ''' edit fields; rows whose head is DBNull are skipped.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        Dim dtcCell As DataGridViewCell = DataGridView1.CurrentCell
        If IsDBNull(DataGridView1.Item(0, dtcCell.RowIndex).Value) Then Exit Sub
        TextBoxChargeHead.Text = DataGridView1.Item(0, dtcCell.RowIndex).Value
    End Sub

    ''' <summary>
    ''' The four handlers below turn the caption red while the button has focus or the mouse is over
    ''' it, and black otherwise.
    ''' </summary>
    Private Sub btnSave_GotFocus(sender As System.Object, e As System.EventArgs) Handles btnSave.GotFocus
        btnSave.ForeColor = Color.Red
    End Sub

    Private Sub btnSave_LostFocus(sender As System.Object, e As System.EventArgs) Handles btnSave.LostFocus
        btnSave.ForeColor = Color.Black
    End Sub

    Private Sub btnSave_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnSave.MouseHover
        btnSave.ForeColor = Color.Red
    End Sub

    Private Sub btnSave_MouseLeave(sender As System.Object, e As System.EventArgs) Handles btnSave.MouseLeave
        btnSave.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Must be called before the form closes for the combo box refresh; cbo keeps the caller's
    ''' ComboBox so the close handler can fill it.
    ''' </summary>
    Public Sub passCombobox(ByRef pcbo As ComboBox, pchecker As Integer)
        cbo = pcbo
        Checker = pchecker
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        Dim s, t As String

        'return for this particular column
        t = "*" + TextBoxSearchValue.Text.ToUpper + "*"
        Try
            With DataGridView1
                For r As Integer = 0 To .Rows.Count - 1
                    s = .Item(col, r).Value.ToString.ToUpper
                    .Rows(r).Visible = IIf(s Like t, True, False)
                Next
            End With
        Catch ex As ArgumentException
            ' An incomplete pattern, such as an unclosed "[", leaves the rows as they are until
            ' the text forms a valid pattern.
        End Try
    End Sub

    ''' <summary>
    ''' Clicks on the column header row are ignored, and clicks on a row header keep the current
    ''' search column.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If e.RowIndex = -1 Then Exit Sub
        If e.ColumnIndex <> -1 Then
            GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(e.ColumnIndex).HeaderText
            col = e.ColumnIndex
        End If
    End Sub

    ''' <summary>
    ''' "BN" switches captions and grid headers to Bengali and enlarges by 3 the labels held
    ''' directly on the form, not those inside containers; any other value sets English.
    ''' </summary>
    Private Sub LanguageSettings(SystemLanguage As String)
        If SystemLanguage = "BN" Then
            LabelChargeHead.Text = "চার্জ খাত"
            LabelGroup.Text = "গ্রুপ"
            LabelAmount.Text = "পরিমাণ"
            btnSave.Text = "সংরক্ষণ"
            LabelList.Text = "চার্জ তালিকা"
            CheckBoxChargeStatus.Text = "সচল"
            ChargeHead.HeaderText = "চার্জ খাত"
            ChargeGroup.HeaderText = "গ্রুপ"
            ChargeAmount.HeaderText = "পরিমাণ"

            For Each c As Label In Me.Controls.OfType(Of Label)()
                c.Font = New Font(c.Font.Name, c.Font.Size + 3, c.Font.Style, c.Font.Unit)
            Next

        Else
            LabelChargeHead.Text = "Charge Head"
            LabelGroup.Text = "Group"
            LabelAmount.Text = "Amount"
            btnSave.Text = "Save"
            LabelList.Text = "Charge List"
            CheckBoxChargeStatus.Text = "Active"
            ChargeHead.HeaderText = "Charge Head"
            ChargeGroup.HeaderText = "Charge Group"
            ChargeAmount.HeaderText = "Amount"

        End If
    End Sub

    ''' <summary>
    ''' Shown comes after Load, so captions are set once the grid is already filled.
    ''' </summary>
    Private Sub FilterInventoryManagement_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        LanguageSettings(SystemLanguage)
    End Sub

End Class
