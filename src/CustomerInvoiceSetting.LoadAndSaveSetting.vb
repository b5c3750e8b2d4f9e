Imports System.Net
Imports System.Net.Mail
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class CustomerInvoiceSetting
    Inherits System.Windows.Forms.Form

    Private Sub CustomerInvoiceSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The union adds an empty name to the customer list, so the combo can be left blank.
        ' Choosing that blank entry makes the code lookup search for an empty name.
        SqlText = "select '' as CUSTOMER_NAME Union select CUSTOMER_NAME from Customer"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("CUSTOMER_NAME") IsNot Nothing Then
            ds.Tables("CUSTOMER_NAME").Clear()
        End If
        ' Fill adds to an existing table, so the table is cleared first. Otherwise, reopening the
        ' form would list each name twice.
        da.Fill(ds, "CUSTOMER_NAME")
        PopulateComboV2(ComboBoxInvoiceForCustomer, ds.Tables("CUSTOMER_NAME"), "CUSTOMER_NAME", "CUSTOMER_NAME")

        ' DISTINCT over these header columns collapses the one-row-per-item storage that btnSave
        ' writes into one grid row per customer and type, as long as the rows share the same
        ' email, subject and active flag.
        SqlText = "Select distinct [InvoiceForCustomer],[InvoiceType],[InvoiceToEmail],[InvoiceActive],[InvoiceSubject], (select top 1 Customer_Name from Customer where CUSTOMER_CODE=InvoiceForCustomer) as CustomerName From CustomerInvoiceSetting"
        LoadDataP(SqlText)

        ' This is the same date-range query as ButtonShow, so the invoice list first shows the
        ' range the pickers start with.
        SqlText = "SELECT [InvoiceNumber],[InvoiceDate],[InvoiceForCustomer],[InvoiceType],[EntryBy],(Select Customer_Name from Customer where Customer_Code=InvoiceForCustomer) as CustomerName FROM [CustomerInvoice] Where cast(InvoiceDate as date)>='" & DTPFrom.Value.Date & "' and cast(InvoiceDate as date)<='" & DTPTo.Value.Date & "'"
        LoadInvoiceData(SqlText)

        ' The mail settings come from the single EmailCommunication row for this purpose. If no
        ' row matches, Rows(0) below throws and the rest of Load does not run.
        SqlText = "SELECT [EmailFor],[NetworkCredentialUserName],[NetworkCredentialPassword],[SMTPHost],[MailFrom],[MailTo],[MailSubject],[MailBody],[SMTPPort] FROM [EmailCommunication] Where EmailFor='Inventory Customer Invoice'"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("EmailCommunicationTable") IsNot Nothing Then
            ds.Tables("EmailCommunicationTable").Clear()
        End If
        da.Fill(ds, "EmailCommunicationTable")
        NetworkCredentialUserName = ds.Tables("EmailCommunicationTable").Rows(0)("NetworkCredentialUserName")
        NetworkCredentialPassword = ds.Tables("EmailCommunicationTable").Rows(0)("NetworkCredentialPassword")
        SMTPHost = ds.Tables("EmailCommunicationTable").Rows(0)("SMTPHost").ToString.Trim
        ' A null port falls back to 587. IIf evaluates both branches, which is harmless here
        ' because both are plain reads.
        SMTPPort = IIf(IsDBNull(ds.Tables("EmailCommunicationTable").Rows(0)("SMTPPort")), 587, ds.Tables("EmailCommunicationTable").Rows(0)("SMTPPort"))
        MailFrom = ds.Tables("EmailCommunicationTable").Rows(0)("MailFrom")
        MailSubject = ds.Tables("EmailCommunicationTable").Rows(0)("MailSubject")
        MailBody = ds.Tables("EmailCommunicationTable").Rows(0)("MailBody")

        ' For this one host name, the client takes the host and credentials only, so it keeps
        ' SmtpClient's default port and SSL settings. Every other host gets SSL, explicit
        ' credentials and the configured port.
        If SMTPHost = "mail.mailhost.example" Then
            SmtpServer = New SmtpClient(SMTPHost)
            SmtpServer.Credentials = New System.Net.NetworkCredential(NetworkCredentialUserName, NetworkCredentialPassword)
        Else
            SmtpServer = New SmtpClient
            SmtpServer.EnableSsl = True
            SmtpServer.UseDefaultCredentials = False
            SmtpServer.Credentials = New NetworkCredential(NetworkCredentialUserName, NetworkCredentialPassword)
            SmtpServer.Host = SMTPHost
            SmtpServer.Port = SMTPPort
            SmtpServer.DeliveryMethod = SmtpDeliveryMethod.Network
        End If

        ' NewInvoice and ButtonSendMail write PDFs into this folder. CreateDirectory also creates
        ' any missing parent folders.
        If Not System.IO.Directory.Exists("D:\Belnelor\ERPReports\CustomerInvoice\") Then
            System.IO.Directory.CreateDirectory("D:\Belnelor\ERPReports\CustomerInvoice\")
        End If

        ' The report template is loaded once here. Every later SetDataSource, PDF save and viewer
        ' reuses this same oRptInv instance.
        oRptInv.Load(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ResourcePath & "\Reports\CrystalReportInventoryCustomerInvoice.rpt")

        WindowState = FormWindowState.Maximized
        ' The search box's label follows the first column's header text.
        GroupBoxSearch.Text = "Search by - " + DataGridView1.Columns(0).HeaderText
        ComboBoxInvoiceForCustomer.Focus()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim Sqltext1 As String = ""
        Dim NumberOfRecordsAffected As Integer
        ' The command starts with the shared SqlText, but its text is replaced with the DELETE
        ' before it runs.
        Dim cmd1 As New OleDb.OleDbCommand(SqlText, Conn)

        If NotValidData() Then
            Exit Sub
        End If

        Dim iReply As DialogResult
        iReply = MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
        If iReply = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' The setting is stored as one row per item, and every header, total and flag field is
        ' repeated on each row. LoadDataFromGrid relies on this when it reads the header fields
        ' from the first row only.
        Sqltext1 = "INSERT INTO CustomerInvoiceSetting ([InvoiceForCustomer],[InvoiceType],[InvoiceTo],[InvoiceToEmail],[InvoiceSubject],[InvoiceReference]," &
            "[InvoiceBody],[InvoiceItemNo],[InvoiceItem],[InvoiceItemDetails],[InvoiceItemQty],[InvoiceItemQtyUnit],[InvoiceItemUnitPrice],[InvoiceItemTotalPrice]," &
            "[InvoiceHeader],[InvoiceFooter],[InvoiceActive],[InvoiceDiscount],[InvoiceCharges],[InvoiceTotalBill],[InvoiceVat],[InvoiceNetBill],[InvoiceRemarks])" &
            " VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"

        cmd1.CommandType = CommandType.Text
        ' Save works as a replace: it deletes every existing row for this customer and type, then
        ' inserts the grid rows. Both steps share one transaction, so a failed insert rolls back
        ' to the old rows.
        cmd1.CommandText = "Delete from CustomerInvoiceSetting where InvoiceForCustomer=? and InvoiceType=?"
        ' OleDb parameters are matched by position, not by name, so the order of these
        ' AddWithValue calls must follow the order of the ? markers.
        cmd1.Parameters.AddWithValue("?", TextBoxInvoiceForCustomer.Text)
        cmd1.Parameters.AddWithValue("?", ComboBoxInvoiceType.Text)

        ' Open sits outside the Try, so the shared connection must be closed when Save starts.
        ' Otherwise Open throws before the transaction begins.
        Conn.Open()
        Dim tran As OleDb.OleDbTransaction = Conn.BeginTransaction()
        Try
            cmd1.Transaction = tran
            NumberOfRecordsAffected = cmd1.ExecuteNonQuery()
            For iRowIndexLoop As Integer = 0 To DataGridView2.Rows.Count - 1
                ' A new command is built for each row, so parameters never carry over from one
                ' item to the next.
                Dim cmdInsert As New OleDb.OleDbCommand(Sqltext1, Conn, tran)
                cmdInsert.CommandType = CommandType.Text
                cmdInsert.Parameters.AddWithValue("?", TextBoxInvoiceForCustomer.Text)
                cmdInsert.Parameters.AddWithValue("?", ComboBoxInvoiceType.Text)
                cmdInsert.Parameters.AddWithValue("?", TextBoxInvoiceTo.Text)
                cmdInsert.Parameters.AddWithValue("?", TextBoxInvoiceToEmail.Text)
                cmdInsert.Parameters.AddWithValue("?", TextBoxInvoiceSubject.Text)
                cmdInsert.Parameters.AddWithValue("?", TextBoxInvoiceReference.Text)
                cmdInsert.Parameters.AddWithValue("?", TextBoxInvoiceBody.Text)
                cmdInsert.Parameters.AddWithValue("?", Convert.ToString(DataGridView2.Item("InvoiceItemNo", iRowIndexLoop).Value))
                cmdInsert.Parameters.AddWithValue("?", Convert.ToString(DataGridView2.Item("InvoiceItem", iRowIndexLoop).Value))
                cmdInsert.Parameters.AddWithValue("?", Convert.ToString(DataGridView2.Item("InvoiceItemDetails", iRowIndexLoop).Value))
                cmdInsert.Parameters.AddWithValue("?", Convert.ToString(DataGridView2.Item("InvoiceItemQty", iRowIndexLoop).Value))
                cmdInsert.Parameters.AddWithValue("?", Convert.ToString(DataGridView2.Item("InvoiceItemQtyUnit", iRowIndexLoop).Value))
                cmdInsert.Parameters.AddWithValue("?", Convert.ToString(DataGridView2.Item("InvoiceItemUnitPrice", iRowIndexLoop).Value))
                cmdInsert.Parameters.AddWithValue("?", Convert.ToString(DataGridView2.Item("InvoiceItemTotalPrice", iRowIndexLoop).Value))
                cmdInsert.Parameters.AddWithValue("?", TextBoxInvoiceHeader.Text)
                cmdInsert.Parameters.AddWithValue("?", TextBoxInvoiceFooter.Text)
                ' CStr stores the flag as "True" or "False". LoadDataFromGrid converts that text
                ' back when it sets the check box.
                cmdInsert.Parameters.AddWithValue("?", CStr(CheckBoxInvoiceActive.Checked))
                ' Val turns empty or non-numeric text into 0, so an empty discount is stored as
                ' "0".
                cmdInsert.Parameters.AddWithValue("?", CStr(Val(TextBoxInvoiceDiscount.Text)))
                cmdInsert.Parameters.AddWithValue("?", CStr(Val(TextBoxInvoiceCharges.Text)))
                cmdInsert.Parameters.AddWithValue("?", CStr(Val(TextBoxInvoiceTotalBill.Text)))
                cmdInsert.Parameters.AddWithValue("?", CStr(Val(TextBoxInvoiceVat.Text)))
                cmdInsert.Parameters.AddWithValue("?", CStr(Val(TextBoxInvoiceNetBill.Text)))
                cmdInsert.Parameters.AddWithValue("?", TextBoxInvoiceRemarks.Text)
                NumberOfRecordsAffected += cmdInsert.ExecuteNonQuery()
            Next
            tran.Commit()
        Catch ex As Exception
            ' Rollback undoes the DELETE as well, so a failed save leaves the previous setting
            ' intact.
            tran.Rollback()
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()

        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)

        ' After a save, the settings grid is reloaded so a new customer or type shows up.
        SqlText = "Select distinct [InvoiceForCustomer],[InvoiceType],[InvoiceToEmail],[InvoiceActive],[InvoiceSubject], (select top 1 Customer_Name from Customer where CUSTOMER_CODE=InvoiceForCustomer) as CustomerName From CustomerInvoiceSetting;"
        LoadDataP(SqlText)
        For iRowIndexLoop As Integer = 0 To DataGridView1.Rows.Count - 1
            ' The loop does not stop at the first match, so for a customer with several types the
            ' last matching row becomes current. The create buttons read that row.
            If DataGridView1.Item("InvoiceForCustomer", iRowIndexLoop).Value = TextBoxInvoiceForCustomer.Text Then
                DataGridView1.CurrentCell = DataGridView1.Rows(iRowIndexLoop).Cells(0)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Returns True at the first failed check, after showing a message and focusing the field. The
    ''' checks run in order: customer code, then type, then at least one item. The customer code box
    ''' is filled by the combo's SelectedIndexChanged, so a blank name fails here.
    ''' </summary>
    Private Function NotValidData() As Boolean
        If Trim(TextBoxInvoiceForCustomer.Text) = "" Then
            MessageBox.Show("Select Customer", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            ComboBoxInvoiceForCustomer.Focus()
            Exit Function
        End If

        If ComboBoxInvoiceType.Text = "" Then
            MessageBox.Show("Select Invoice Type", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            ComboBoxInvoiceType.Focus()
            Exit Function
        End If

        If DataGridView2.Rows.Count = 0 Then
            MessageBox.Show("Include Item.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxInvoiceItem.Focus()
            Exit Function
        End If

        NotValidData = False

    End Function
    ''' <summary>
    ''' Rebuilds DataGridView1 from the settings query. ButtonCreateInvoice and
    ''' ButtonCreateInvoiceAll read these columns by name, so every column filled here must exist in
    ''' the grid.
    ''' </summary>
    Private Sub LoadDataP(ByVal SqlText As String)
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' The same dataset table, "CompanyCharges", is shared with LoadInvoiceData. Each loader
        ' clears it before filling and reads only its own columns.
        If ds.Tables("CompanyCharges") IsNot Nothing Then
            ds.Tables("CompanyCharges").Clear()
        End If
        da.Fill(ds, "CompanyCharges")
        DataGridView1.Rows.Clear()
        With ds.Tables("CompanyCharges")
            Dim icHeaderIndex As Integer = 0
            Dim iTotalRow As Integer = .Rows.Count - 1
            For iRowLoop As Integer = 0 To iTotalRow
                DataGridView1.Rows.Add()
                DataGridView1.Item("InvoiceForCustomer", icHeaderIndex).Value = .Rows(iRowLoop)("InvoiceForCustomer")
                DataGridView1.Item("CustomerName", icHeaderIndex).Value = .Rows(iRowLoop)("CustomerName")
                DataGridView1.Item("InvoiceType", icHeaderIndex).Value = .Rows(iRowLoop)("InvoiceType")

                DataGridView1.Item("InvoiceActive", icHeaderIndex).Value = .Rows(iRowLoop)("InvoiceActive")
                DataGridView1.Item("InvoiceToEmail", icHeaderIndex).Value = .Rows(iRowLoop)("InvoiceToEmail")
                DataGridView1.Item("InvoiceSubject", icHeaderIndex).Value = .Rows(iRowLoop)("InvoiceSubject")
                icHeaderIndex = icHeaderIndex + 1
            Next
        End With
    End Sub

    ''' <summary>
    ''' Fills the invoice list. A click on a row copies its InvoiceNumber into TextBoxInvoiceNo,
    ''' which ButtonShowInvoice and ButtonSendMail use.
    ''' </summary>
    Private Sub LoadInvoiceData(ByVal SqlText As String)

        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("CompanyCharges") IsNot Nothing Then
            ds.Tables("CompanyCharges").Clear()
        End If
        da.Fill(ds, "CompanyCharges")
        DataGridView3.Rows.Clear()
        With ds.Tables("CompanyCharges")
            Dim icHeaderIndex As Integer = 0
            Dim iTotalRow As Integer = .Rows.Count - 1
            For iRowLoop As Integer = 0 To iTotalRow
                DataGridView3.Rows.Add()
                DataGridView3.Item("InvoiceNumber", icHeaderIndex).Value = .Rows(iRowLoop)("InvoiceNumber")
                DataGridView3.Item("InvoiceDate", icHeaderIndex).Value = .Rows(iRowLoop)("InvoiceDate")
                DataGridView3.Item("dgvInvoiceType", icHeaderIndex).Value = .Rows(iRowLoop)("InvoiceType")

                DataGridView3.Item("dgvInvoiceForCustomer", icHeaderIndex).Value = .Rows(iRowLoop)("InvoiceForCustomer")
                DataGridView3.Item("EntryBy", icHeaderIndex).Value = .Rows(iRowLoop)("EntryBy")
                DataGridView3.Item("dgvCustomerName", icHeaderIndex).Value = .Rows(iRowLoop)("CustomerName")
                icHeaderIndex = icHeaderIndex + 1
            Next
        End With
    End Sub
    ''' <summary>
    ''' Loads one saved setting back into the editor: all item rows into DataGridView2, then the
    ''' header fields from the first row. If nothing matches, Rows(0) throws and the catch shows the
    ''' message.
    ''' </summary>
    Private Sub LoadDataFromGrid(ByVal CustomerId As String, ByVal InvoiceType As String)
        Try
            SqlText = "Select [InvoiceForCustomer],[InvoiceType],[InvoiceTo],[InvoiceToEmail],[InvoiceSubject],[InvoiceReference],[InvoiceBody],[InvoiceItemNo],[InvoiceItem],[InvoiceItemDetails],[InvoiceItemQty],[InvoiceItemQtyUnit],[InvoiceItemUnitPrice],[InvoiceItemTotalPrice],[InvoiceHeader],[InvoiceFooter],[InvoiceActive],[InvoiceDiscount],[InvoiceCharges],[InvoiceTotalBill],[InvoiceVat],[InvoiceNetBill],[InvoiceRemarks] FROM [CustomerInvoiceSetting] where InvoiceForCustomer='" & Replace(CustomerId, "'", "''") & "' and InvoiceType='" & Replace(InvoiceType, "'", "''") & "';"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("LoadData") IsNot Nothing Then
                ds.Tables("LoadData").Clear()
            End If
            da.Fill(ds, "LoadData")
            ' Each cell value set below raises CellValueChanged. That rebuilds TextBoxItemBill
            ' and, through calculateNetBill, the total and net.
            DataGridView2.Rows.Clear()
            With ds.Tables("LoadData")
                Dim icHeaderIndex As Integer = 0
                Dim iTotalRow As Integer = .Rows.Count - 1
                For iRowLoop As Integer = 0 To iTotalRow
                    DataGridView2.Rows.Add()
                    DataGridView2.Item("InvoiceItemNo", icHeaderIndex).Value = .Rows(iRowLoop)("InvoiceItemNo")
                    DataGridView2.Item("InvoiceItem", icHeaderIndex).Value = .Rows(iRowLoop)("InvoiceItem")
                    DataGridView2.Item("InvoiceItemDetails", icHeaderIndex).Value = .Rows(iRowLoop)("InvoiceItemDetails")
                    DataGridView2.Item("InvoiceItemQty", icHeaderIndex).Value = .Rows(iRowLoop)("InvoiceItemQty")
                    DataGridView2.Item("InvoiceItemQtyUnit", icHeaderIndex).Value = .Rows(iRowLoop)("InvoiceItemQtyUnit")
                    DataGridView2.Item("InvoiceItemUnitPrice", icHeaderIndex).Value = .Rows(iRowLoop)("InvoiceItemUnitPrice")
                    DataGridView2.Item("InvoiceItemTotalPrice", icHeaderIndex).Value = .Rows(iRowLoop)("InvoiceItemTotalPrice")
                    icHeaderIndex = icHeaderIndex + 1
                Next
                ' Setting the combo text can raise SelectedIndexChanged, which looks up the code
                ' again. The next line then sets the code directly from the stored row either way.
                ComboBoxInvoiceForCustomer.Text = GetSingleData("Customer", "Customer_name", "Select Customer_name from Customer Where Customer_Code='" & .Rows(0)("InvoiceForCustomer") & "'")
                TextBoxInvoiceForCustomer.Text = .Rows(0)("InvoiceForCustomer")
                ComboBoxInvoiceType.Text = .Rows(0)("InvoiceType")
                TextBoxInvoiceTo.Text = .Rows(0)("InvoiceTo")
                TextBoxInvoiceToEmail.Text = .Rows(0)("InvoiceToEmail")
                TextBoxInvoiceSubject.Text = .Rows(0)("InvoiceSubject")
                TextBoxInvoiceReference.Text = .Rows(0)("InvoiceReference")
                TextBoxInvoiceBody.Text = .Rows(0)("InvoiceBody")

                TextBoxInvoiceHeader.Text = .Rows(0)("InvoiceHeader")
                TextBoxInvoiceFooter.Text = .Rows(0)("InvoiceFooter")
                CheckBoxInvoiceActive.Checked = .Rows(0)("InvoiceActive")
                ' Discount and charges each recalculate total and net. The stored total is then
                ' written, and its TextChanged clears VAT and VAT %.
                TextBoxInvoiceDiscount.Text = .Rows(0)("InvoiceDiscount")
                TextBoxInvoiceCharges.Text = .Rows(0)("InvoiceCharges")
                TextBoxInvoiceTotalBill.Text = .Rows(0)("InvoiceTotalBill")
                ' VAT must be set after the total, because the total's TextChanged clears it. Net
                ' is written last so the stored value replaces the recalculated one. VAT % is not
                ' stored, so it stays empty.
                TextBoxInvoiceVat.Text = .Rows(0)("InvoiceVat")
                TextBoxInvoiceNetBill.Text = .Rows(0)("InvoiceNetBill")
                TextBoxInvoiceRemarks.Text = .Rows(0)("InvoiceRemarks")
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking a row header loads that setting into the editor, using the current cell's
    ''' row.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        Dim dgvcCurrentCell As DataGridViewCell = DataGridView1.CurrentCell
        If IsDBNull(DataGridView1.Item(0, dgvcCurrentCell.RowIndex).Value) Then Exit Sub
        ' Columns 0 and 2 are read by position as the customer code and the invoice type, so those
        ' two columns must keep their places in the grid.
        LoadDataFromGrid(DataGridView1.Item(0, dgvcCurrentCell.RowIndex).Value, DataGridView1.Item(2, dgvcCurrentCell.RowIndex).Value)
    End Sub

End Class
