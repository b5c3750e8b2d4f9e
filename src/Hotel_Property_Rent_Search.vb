' Shows property rent records with their payments in a grid for a chosen date range and an
' optional property. The user can filter the visible rows by text in one clicked column, and can
' delete a selected rent after copying it into the matching Deleted tables. FillRecords is the one
' path that loads the grid; the Show button, the property combo box and a successful delete all
' call it with the range from DTPFrom to the last second of DTPTo's day. When another form first
' calls passTextbox with a checker of 1, double-clicking a row header writes the row's key back
' into that form's text box and closes this form.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Public Class Hotel_Property_Rent_Search
    ''' <summary>
    ''' Grid column index used by the text filter; it stays 0, the first column, until a data cell
    ''' is clicked.
    ''' </summary>
    Dim col As Integer = 0
    ''' <summary>
    ''' Set by passTextbox; only the value 1 lets SelectRecord hand a row back to the caller.
    ''' </summary>
    Dim Checker As Integer = 0
    Dim LastForm As String = ""
    ''' <summary>
    ''' Text box of the calling form that receives the chosen row; it stays Nothing unless
    ''' passTextbox has run.
    ''' </summary>
    Dim localTextBox As TextBox
    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        ' The end date is pushed to 23:59:59 so that the whole last chosen day falls inside the
        ' range.
        FillRecords(DTPFrom.Value.Date, CDate(DTPTo.Value.Date & " 23:59:59"))
    End Sub

    ''' <summary>
    ''' Runs the stored procedure and copies each returned row into the grid column of the same
    ''' name. Empty strings are sent for property and RentFrom when the caller gives none. Any
    ''' failure is shown as a message, and the grid keeps whatever rows were added before it.
    ''' </summary>
    Private Sub FillRecords(pDateFrom As DateTime, pDateTo As DateTime, Optional pProperty As String = "", Optional pRentFrom As String = "")
        Dim ii As Integer
        Try
            ' OleDb binds the ? markers by position, so the order of the AddWithValue calls below
            ' decides which value goes where, not their names.
            SqlText = "exec spHotelPropertyRentWithPayment ?,?,?,?"
            da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
            ' CStr turns the dates into text in the current culture's format before sending.
            da.SelectCommand.Parameters.AddWithValue("@DateFrom", CStr(pDateFrom))
            da.SelectCommand.Parameters.AddWithValue("@DateTo", CStr(pDateTo))
            da.SelectCommand.Parameters.AddWithValue("@Property", pProperty)
            da.SelectCommand.Parameters.AddWithValue("@RentFrom", pRentFrom)
            ' Clearing the table before Fill stops rows from the previous search piling up with
            ' the new ones.
            If ds.Tables("PropertyRents") IsNot Nothing Then
                ds.Tables("PropertyRents").Clear()
            End If
            da.Fill(ds, "PropertyRents")

            ' The grid is unbound and rebuilt row by row, and ii advances in step with i.
            DataGridView1.Rows.Clear()
            With ds.Tables("PropertyRents")
                ii = 0
                For i = 0 To .Rows.Count - 1
                    DataGridView1.Rows.Add()
                    DataGridView1.Item("PropertyCode", ii).Value = .Rows(i)("PropertyCode")
                    DataGridView1.Item("PropertyDisplayName", ii).Value = .Rows(i)("PropertyDisplayName")
                    ' RentFrom and RentTo become dates so that the column format set in Load
                    ' applies; a null value makes CDate throw, which ends the fill through the
                    ' Catch.
                    DataGridView1.Item("RentFrom", ii).Value = CDate(.Rows(i)("RentFrom"))
                    DataGridView1.Item("RentTo", ii).Value = CDate(.Rows(i)("RentTo"))
                    DataGridView1.Item("CustomerList", ii).Value = .Rows(i)("CustomerList")
                    DataGridView1.Item("CustomerNameList", ii).Value = .Rows(i)("CustomerNameList")
                    DataGridView1.Item("Comments", ii).Value = .Rows(i)("Comments")
                    DataGridView1.Item("RentDuration", ii).Value = .Rows(i)("RentDuration")
                    DataGridView1.Item("RentDurationUnit", ii).Value = .Rows(i)("RentDurationUnit")
                    DataGridView1.Item("UnitCharge", ii).Value = .Rows(i)("UnitCharge")
                    DataGridView1.Item("TotalRent", ii).Value = .Rows(i)("TotalRent")
                    DataGridView1.Item("SecurityDeposit", ii).Value = .Rows(i)("SecurityDeposit")
                    DataGridView1.Item("Extra", ii).Value = .Rows(i)("Extra")
                    DataGridView1.Item("ExtraPrice", ii).Value = .Rows(i)("ExtraPrice")
                    DataGridView1.Item("VatAmount", ii).Value = .Rows(i)("VatAmount")
                    DataGridView1.Item("Charges", ii).Value = .Rows(i)("Charges")
                    DataGridView1.Item("ChargesAmount", ii).Value = .Rows(i)("ChargesAmount")
                    DataGridView1.Item("Discount", ii).Value = .Rows(i)("Discount")
                    DataGridView1.Item("DiscountAmount", ii).Value = .Rows(i)("DiscountAmount")
                    DataGridView1.Item("TotalBill", ii).Value = .Rows(i)("TotalBill")
                    DataGridView1.Item("RentStatus", ii).Value = .Rows(i)("RentStatus")
                    DataGridView1.Item("EntryOn", ii).Value = .Rows(i)("EntryOn")
                    DataGridView1.Item("EntryBy", ii).Value = .Rows(i)("EntryBy")
                    DataGridView1.Item("PaymentAmount", ii).Value = .Rows(i)("PaymentAmount")
                    DataGridView1.Item("TotalDue", ii).Value = .Rows(i)("TotalDue")
                    ii = ii + 1
                Next
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' SelectRecord reads these values, so this must run before a row is picked if the pick is to
    ''' be returned.
    ''' </summary>
    Public Sub passTextbox(ByRef ptxtBox As TextBox, pchecker As Integer, pLastForm As String)
        localTextBox = ptxtBox
        Checker = pchecker
        LastForm = pLastForm
    End Sub

    Private Sub Hotel_Property_Rent_Search_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' Both rent columns show day, month, year and 12-hour clock time with AM or PM.
        RentFrom.DefaultCellStyle.Format = "dd/MM/yyyy hh:mm tt"
        RentTo.DefaultCellStyle.Format = "dd/MM/yyyy hh:mm tt"

        LoadProperties()

    End Sub
    Private Sub LoadProperties()
        ' The union adds a blank entry so that no property need be chosen. Each real entry is the
        ' code, " # ", then the display name, which the combo handler splits on # to get the code
        ' back.
        SqlText = "select '' as Properties Union select [PropertyCode]+' # '+[PropertyDisplayName] as Properties from Hotel_Properties Where PropertyActive=1"
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        If ds.Tables("HotelPropertiesSearch") IsNot Nothing Then
            ds.Tables("HotelPropertiesSearch").Clear()
        End If
        da.Fill(ds, "HotelPropertiesSearch")
        ' The combo is filled only when rows came back; its text is cleared either way so that no
        ' property starts out chosen.
        If ds.Tables("HotelPropertiesSearch").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxProperty, ds.Tables("HotelPropertiesSearch"), "Properties", Nothing)
        End If
        ComboBoxProperty.Text = ""

    End Sub

    Private Sub SearchForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Clicking a data cell makes its column the one the text filter searches and names it in the
    ''' group box caption; header-row clicks report row -1 and are ignored.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            If e.RowIndex = -1 Then
                Exit Sub
            End If
            ' Column index -1 is the row header, which leaves the search column unchanged.
            If e.ColumnIndex <> -1 Then
                GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(e.ColumnIndex).HeaderText
                col = e.ColumnIndex
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' Both the pattern and each cell are upper-cased, so * on both sides gives a
        ' case-insensitive contains match; typing "ab" makes *AB*, which matches "CABIN". The
        ' characters ?, # and [ keep their Like meaning.
        Dim s = "*" + TextBoxSearchValue.Text.ToUpper + "*"

        Try
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                With DataGridView1

                    ' A row stays visible only when its text in column col matches the pattern.
                    .Rows(i).Visible = IIf(.Item(col, i).Value.ToString.ToUpper Like s, True, False)

                End With
            Next
        Catch ex As ArgumentException
            ' An incomplete pattern, such as an unclosed "[", leaves the rows as they are until
            ' the text forms a valid pattern.
        End Try
    End Sub

    ''' <summary>
    ''' Copies the row's key into the two text boxes that Delete reads, then offers the row to the
    ''' caller through SelectRecord.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        If DataGridView1.Rows.Count < 1 Then
            Exit Sub
        End If

        Dim RowNo As Integer
        RowNo = DataGridView1.CurrentRow.Index
        With DataGridView1
            TextBoxPropertyCode.Text = .Item("PropertyCode", RowNo).Value
            ' The date value is stored as text in the current culture's format, and Delete later
            ' sends that text as RentFrom.
            TextBoxRentFrom.Text = .Item("RentFrom", RowNo).Value
        End With

        SelectRecord(e.RowIndex)
    End Sub
    ''' <summary>
    ''' Acts only in pick mode (Checker 1) and only when the row has a RentFrom. The caller's text
    ''' box gets PropertyCode#RentFrom, so code P01 gives "P01#" followed by the date text, and then
    ''' this form closes.
    ''' </summary>
    Private Sub SelectRecord(rowno As Integer)

        If Checker = 1 Then
            If IsDBNull(DataGridView1("RentFrom", rowno).Value) Then Exit Sub
            localTextBox.Text = DataGridView1("PropertyCode", rowno).Value & "#" & DataGridView1("RentFrom", rowno).Value
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' KeyPress reports characters, so each case compares against the char whose code equals the
    ''' Keys value: Up is 38, Down is 40 and Enter is 13.
    ''' </summary>
    Private Sub DataGridView1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DataGridView1.KeyPress
        Select Case e.KeyChar
            Case Convert.ToChar(Keys.Up)
                MoveUp(DataGridView1)
            Case Convert.ToChar(Keys.Down)
                MoveDown(DataGridView1)
            Case Convert.ToChar(Keys.Enter)
                SelectRecord(DataGridView1.CurrentRow.Index - 1)
        End Select
    End Sub
    ''' <summary>
    ''' Removes the row above the selection and reinserts it at the selected index, so the two rows
    ''' swap. With row 3 selected, row 2 leaves, the old row 3 slides to index 2, row 2 returns at
    ''' index 3, and index 2 is selected. Nothing moves when there are no rows, no selected whole
    ''' rows, or the first row is selected.
    ''' </summary>
    Private Shared Sub MoveUp(dgv As DataGridView)
        If dgv.RowCount <= 0 Then Return
        If dgv.SelectedRows.Count <= 0 Then Return
        Dim selindex As Integer = dgv.SelectedCells(0).OwningRow.Index
        If selindex = 0 Then Return
        With dgv.Rows
            Dim oldRow As DataGridViewRow = .Item(selindex - 1)
            .Remove(oldRow)
            oldRow.Frozen = False
            .Insert(selindex, oldRow)
        End With
        dgv.ClearSelection()
        dgv.Rows(selindex - 1).Selected = True
    End Sub
    ''' <summary>
    ''' Mirror of MoveUp: the row below is reinserted at the selected index, which pushes the
    ''' selected row down one. It stops at index Rows.Count - 2; with 5 rows counted, a selection at
    ''' index 3 does not move.
    ''' </summary>
    Private Shared Sub MoveDown(dgv As DataGridView)
        If dgv.RowCount <= 0 Then Return
        If dgv.SelectedRows.Count <= 0 Then Return
        Dim LastRowIndex = dgv.Rows.Count
        Dim selindex As Integer = dgv.SelectedCells(0).OwningRow.Index
        If selindex = LastRowIndex - 2 Then Return
        With dgv.Rows
            Dim oldRow As DataGridViewRow = .Item(selindex + 1)
            .Remove(oldRow)
            oldRow.Frozen = False
            .Insert(selindex, oldRow)
        End With
        dgv.ClearSelection()
        dgv.Rows(selindex + 1).Selected = True

    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Archives and then deletes the rent and payment rows that match the property code and rent
    ''' start in the text boxes, sent as one batch on a single command.
    ''' </summary>
    Private Sub ButtonDelete_Click(sender As Object, e As EventArgs) Handles ButtonDelete.Click
        Dim mSqlStr As String = ""
        Dim myCMD As New OleDb.OleDbCommand(SqlText, Conn)
        Dim RecordCount As Integer

        SingleQuoteReplace(Me)
        If NotValidData() Then Exit Sub

        If MessageBox.Show("Are you sure to delete record?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then Exit Sub

        ' The four ? markers take the parameters below by position and are copied into T-SQL
        ' variables, so each value is bound once and reused in every statement. The copies into
        ' the Deleted tables run before the deletes so that the rows still exist when read. The
        ' rent archive adds the reason, the time and the user; the payment archive adds the time.
        mSqlStr = "Declare @dDate datetime=getdate();" &
            "Declare @PropertyCode nvarchar(100)=?; Declare @RentFrom nvarchar(100)=?; Declare @DeleteFor nvarchar(100)=?; Declare @UserName nvarchar(100)=?; " &
            "insert into Hotel_Property_Rent_Payment_Details_Deleted select * from Hotel_Property_Rent_Payment_Details Where PropertyCode=@PropertyCode and RentFrom=@RentFrom; " &
            "insert into Hotel_Property_Rent_Deleted Select *, @DeleteFor,@dDate,@UserName from Hotel_Property_Rent Where PropertyCode=@PropertyCode and RentFrom=@RentFrom; " &
            "Insert into Hotel_Property_Rent_Payment_Deleted Select *,@dDate from Hotel_Property_Rent_Payment Where PropertyCode=@PropertyCode and RentFrom=@RentFrom; " &
            "Delete from Hotel_Property_Rent_Payment_Details Where PropertyCode=@PropertyCode and RentFrom=@RentFrom ; " &
            "Delete from Hotel_Property_Rent Where PropertyCode=@PropertyCode and RentFrom=@RentFrom; " &
            "Delete from Hotel_Property_Rent_Payment Where PropertyCode=@PropertyCode and RentFrom=@RentFrom;"
        myCMD.CommandType = CommandType.Text
        myCMD.CommandText = mSqlStr
        myCMD.Parameters.AddWithValue("@PropertyCode", TextBoxPropertyCode.Text)
        myCMD.Parameters.AddWithValue("@RentFrom", TextBoxRentFrom.Text)
        myCMD.Parameters.AddWithValue("@DeleteFor", TextBoxDeleteFor.Text)
        myCMD.Parameters.AddWithValue("@UserName", CStr(UserName))
        ' The connection is closed on both the failure path and the success path below.
        Conn.Open()
        Try
            ' ExecuteNonQuery's rows-affected value for the batch is compared with 0 below to
            ' decide whether anything was deleted.
            RecordCount = myCMD.ExecuteNonQuery
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try

        Conn.Close()
        If RecordCount = 0 Then
            MessageBox.Show("No record was deleted.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        MessageBox.Show("Record Deleted.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)

        ' The reason is cleared and the grid is reloaded for the current dates, without the
        ' combo's property filter.
        TextBoxDeleteFor.Text = ""
        FillRecords(DTPFrom.Value.Date, CDate(DTPTo.Value.Date & " 23:59:59"))

    End Sub
    ''' <summary>
    ''' Returns True after showing a message and focusing the empty box when the property code or
    ''' rent start is blank or only spaces; Delete stops on True.
    ''' </summary>
    Private Function NotValidData() As Boolean

        If Trim(TextBoxPropertyCode.Text) = "" Then
            MessageBox.Show("Select Record", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxPropertyCode.Focus()
            Return True
        End If
        If Trim(TextBoxRentFrom.Text) = "" Then
            MessageBox.Show("Provide Record", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxRentFrom.Focus()
            Return True
        End If

        Return False

    End Function

    Private Sub ComboBoxProperty_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxProperty.SelectedIndexChanged
        ' Takes the text before the first # as the property code, so "P01 # Name" sends "P01" and
        ' the blank entry sends an empty string.
        FillRecords(DTPFrom.Value.Date, CDate(DTPTo.Value.Date & " 23:59:59"), ComboBoxProperty.Text.Split("#")(0).Trim)
    End Sub


End Class
