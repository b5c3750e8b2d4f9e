' Lists restaurant sales for a chosen date range in a grid and lets the user void or unvoid one
' sale. ButtonShow fills the grid through FillRecords. Clicking a grid row copies that sale's
' invoice number, date and remarks into text boxes and sets ButtonVoid's caption from its status.
' ButtonVoid then uses that caption to choose an UPDATE, runs it on the shared Conn, and calls
' FillRecords again so the grid shows the new status.
Imports System.Windows.Forms
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Imports System.Data.OleDb
Public Class Hotel_Food_Sale_Edit

    Private Sub FillRecords()

        ' Clearing the tables means each Fill starts a new SALES table instead of adding rows to
        ' the previous result.
        ds.Tables.Clear()
        ' The net total reuses the TOTAL_AMOUNT alias, so the grid shows the amount after
        ' discount. For example, a total of 200 with DISCOUNT 10 gives a DISCOUNT_AMOUNT of 20 and
        ' a TOTAL_AMOUNT of 180.
        SqlText = "SELECT INVOICE_NUMBER, SALES_DATE,SALES_PERSON,  VAT, SERVICE_CHARGE, DISCOUNT_TYPE, DISCOUNT, TOTAL_AMOUNT * DISCOUNT / 100 AS 'DISCOUNT_AMOUNT', (TOTAL_AMOUNT-(TOTAL_AMOUNT * DISCOUNT / 100)) AS 'TOTAL_AMOUNT', AMOUNT_GIVEN, GUEST_NUMBER, MEAL_SAVED, ENTRY_ON, ENTRY_BY, SALES_STATUS, REMARKS FROM Hotel_Restaurant_Sales WHERE SALES_DATE BETWEEN ? AND ?"

        cmd = New OleDbCommand(SqlText, Conn)
        ' OleDb binds the ? placeholders by position, so these two parameters must stay in this
        ' order.
        cmd.Parameters.AddWithValue("@DateFrom", CDate(DTPFrom.Text))
        ' Appending 23:59:59 takes in sales made at any time on the end date. Without it, the
        ' range would stop at midnight at the start of that day.
        cmd.Parameters.AddWithValue("@DateTo", CDate(DTPTo.Text & " 23:59:59"))
        da.SelectCommand = cmd
        da.Fill(ds, "SALES")
        DataGridView1.Rows.Clear()
        With ds.Tables("SALES")
            ' K is the grid row just added. It always equals A because the grid was cleared first.
            Dim K As Integer = 0
            For A = 0 To .Rows.Count - 1
                DataGridView1.Rows.Add()
                DataGridView1.Item("INVOICE_NUMBER", K).Value = .Rows(A).Item("INVOICE_NUMBER")
                DataGridView1.Item("SALES_DATE", K).Value = .Rows(A).Item("SALES_DATE")
                DataGridView1.Item("SALES_PERSON", K).Value = .Rows(A).Item("SALES_PERSON")
                DataGridView1.Item("VAT", K).Value = .Rows(A).Item("VAT")
                DataGridView1.Item("SERVICE_CHARGE", K).Value = .Rows(A).Item("SERVICE_CHARGE")
                DataGridView1.Item("DISCOUNT_TYPE", K).Value = .Rows(A).Item("DISCOUNT_TYPE")
                DataGridView1.Item("DISCOUNT", K).Value = .Rows(A).Item("DISCOUNT")
                DataGridView1.Item("DISCOUNT_AMOUNT", K).Value = .Rows(A).Item("DISCOUNT_AMOUNT")
                DataGridView1.Item("TOTAL_AMOUNT", K).Value = .Rows(A).Item("TOTAL_AMOUNT")
                DataGridView1.Item("AMOUNT_GIVEN", K).Value = .Rows(A).Item("AMOUNT_GIVEN")
                DataGridView1.Item("GUEST_NUMBER", K).Value = .Rows(A).Item("GUEST_NUMBER")
                DataGridView1.Item("MEAL_SAVED", K).Value = .Rows(A).Item("MEAL_SAVED")
                DataGridView1.Item("ENTRY_ON", K).Value = .Rows(A).Item("ENTRY_ON")
                DataGridView1.Item("ENTRY_BY", K).Value = .Rows(A).Item("ENTRY_BY")
                DataGridView1.Item("SALES_STATUS", K).Value = .Rows(A).Item("SALES_STATUS")
                DataGridView1.Item("REMARKS", K).Value = .Rows(A).Item("REMARKS")

                K = K + 1
            Next
        End With
    End Sub
    Private Sub Hotel_Food_Sale_Edit_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized

    End Sub
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Dim SrlNo As Integer
        Dim Status As String = ""

        ' Read the sale from the current row rather than from the clicked cell's coordinates.
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        SrlNo = DataGridView1.CurrentRow.Index
        With DataGridView1
            TextBoxInvoiceNumber.Text = .Item("INVOICE_NUMBER", SrlNo).Value
            TextBoxSalesDate.Text = CDate(.Item("SALES_DATE", SrlNo).Value)
            If IsDBNull(.Item("SALES_STATUS", SrlNo).Value) Then Status = ""
            ' A null status counts as not voided. Only "V" marks a voided sale.
            Status = IIf(IsDBNull(.Item("SALES_STATUS", SrlNo).Value), "", .Item("SALES_STATUS", SrlNo).Value)
            ' ButtonVoid_Click reads this caption to decide which UPDATE to run.
            ButtonVoid.Text = IIf(Status = "V", "Unvoid", "Void")
            TextBoxRemarks.Text = IIf(IsDBNull(.Item("REMARKS", SrlNo).Value), "", .Item("REMARKS", SrlNo).Value)

        End With
    End Sub
    Private Sub ButtonVoid_Click(sender As Object, e As EventArgs) Handles ButtonVoid.Click
        Dim SqlText As String = ""
        Dim Cnt As Integer
        ' The command text is replaced before the command runs, once the caption has chosen the
        ' statement.
        Dim CMD As New OleDbCommand(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.SqlText, Conn)

        SingleQuoteReplace(Me)
        ' Stops unless a row has been picked, so both the invoice number and the date are filled.
        If (NotValiedData()) Then Exit Sub
        If ButtonVoid.Text = "Void" Then
            SqlText = "UPDATE Hotel_Restaurant_Sales SET SALES_STATUS = 'V', REMARKS=?, ENTRY_BY=? WHERE  INVOICE_NUMBER = ? AND SALES_DATE = ?"
            ' Parameters are added in the same order as the ? placeholders in the statement.
            CMD.Parameters.AddWithValue("@REMARKS", TextBoxRemarks.Text)
            CMD.Parameters.AddWithValue("@ENTRY_BY", UserName)
            CMD.Parameters.AddWithValue("@INVOICE_NUMBER", TextBoxInvoiceNumber.Text)
            CMD.Parameters.AddWithValue("@SALES_DATE", CDate(TextBoxSalesDate.Text))
        End If

        If ButtonVoid.Text = "Unvoid" Then
            ' Unvoiding clears the status and the remarks, and records who made the change.
            SqlText = "UPDATE Hotel_Restaurant_Sales SET SALES_STATUS = '', REMARKS='', ENTRY_BY=? WHERE  INVOICE_NUMBER = ? AND SALES_DATE = ?"
            CMD.Parameters.AddWithValue("@ENTRY_BY", UserName)
            CMD.Parameters.AddWithValue("@INVOICE_NUMBER", TextBoxInvoiceNumber.Text)
            CMD.Parameters.AddWithValue("@SALES_DATE", CDate(TextBoxSalesDate.Text))
        End If

        CMD.CommandType = CommandType.Text
        CMD.CommandText = SqlText
        ' The connection stays open only for the update and is closed on both the error path and
        ' the success path.
        Conn.Open()
        Try
            Cnt = CMD.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        ' A count of zero means no row matched both the invoice number and the sale date.
        If Cnt = 0 Then
            MessageBox.Show("No record was updated.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        TextBoxRemarks.Text = ""

        ' Reloads using the range currently set in the date pickers.
        FillRecords()
    End Sub
    ''' <summary>
    ''' Returns True after showing a message and focusing the first empty field. If both fields have
    ''' text, it falls through and returns the default, False.
    ''' </summary>
    Private Function NotValiedData() As Boolean
        If (Trim(TextBoxInvoiceNumber.Text) = "") Then
            MessageBox.Show("Select Record", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValiedData = True
            TextBoxInvoiceNumber.Focus()
            Exit Function
        End If

        If (Trim(TextBoxSalesDate.Text) = "") Then
            MessageBox.Show("Provide Record", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValiedData = True
            TextBoxSalesDate.Focus()
            Exit Function
        End If
    End Function
    ''' <summary>
    ''' Loads the sales between the two picked dates.
    ''' </summary>
    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        FillRecords()
    End Sub
End Class
