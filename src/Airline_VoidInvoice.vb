' Lets a user void an airline invoice by setting its amount to zero. Each change to the invoice
' number text reloads the grid with matching invoices whose amount is not zero, unless the number
' has item rows. The void button then zeroes the invoice shown in the first grid row. Both
' handlers reuse the shared SqlText, cmd, Conn, da and ds objects.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Public Class Airline_VoidInvoice

    Private Sub TextBoxInvoiceNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxInvoiceNo.TextChanged
        Try
            DataGridView2.Rows.Clear()

            ' Quotes are doubled because this lookup embeds the typed text in a literal. Any
            ' returned value leaves the grid empty, so invoices with items can't be voided here.
            If GetSingleData("Airline_InvoiceItems", "InvoiceNumber", "select top 1 InvoiceNumber from Airline_InvoiceItems where invoicenumber='" & Replace(TextBoxInvoiceNo.Text, "'", "''") & "'") <> "" Then
                Return
            End If

            ' Voided invoices already have InvoiceAmount 0, so this filter keeps them out of the
            ' grid and stops them being voided twice.
            SqlText = "select * from Airline_Invoice Where InvoiceNumber=? and InvoiceAmount<>0"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@InvoiceNumber", TextBoxInvoiceNo.Text)
            da.SelectCommand = cmd
            ' Fill appends to an existing table, so old rows are cleared first.
            If Not ds.Tables("CreditInvoiceRecords") Is Nothing Then
                ds.Tables("CreditInvoiceRecords").Clear()
            End If
            da.Fill(ds, "CreditInvoiceRecords")
            DataGridView2.Rows.Clear()
            With ds.Tables("CreditInvoiceRecords")
                Dim i, j As Integer
                j = 0
                For i = 0 To .Rows.Count - 1
                    DataGridView2.Rows.Add()
                    DataGridView2.Item("InvoiceNumber", j).Value = .Rows(i).Item("InvoiceNumber")
                    DataGridView2.Item("Currency", j).Value = .Rows(i).Item("InvoiceCurrency")
                    DataGridView2.Item("InvoiceDate", j).Value = .Rows(i).Item("InvoiceDate")
                    DataGridView2.Item("EntryBy", j).Value = .Rows(i).Item("EntryBy")
                    DataGridView2.Item("EntryOn", j).Value = .Rows(i).Item("EntryOn")
                    DataGridView2.Item("InvoiceAmount", j).Value = .Rows(i).Item("InvoiceAmount")
                    DataGridView2.Item("InvoiceNote", j).Value = .Rows(i).Item("InvoiceNote")
                    DataGridView2.Item("InvoiceTo", j).Value = .Rows(i).Item("InvoiceTo")
                    DataGridView2.Item("Branch", j).Value = .Rows(i).Item("Branch")
                    DataGridView2.Item("dgvLocation", j).Value = .Rows(i).Item("Location")
                    j = j + 1
                Next
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
        End Try
    End Sub

    Private Sub ButtonVoidReq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVoidReq.Click
        ' An empty grid means nothing was found, so the click does nothing.
        If DataGridView2.Rows.Count = 0 Then Exit Sub
        If MessageBox.Show("Do you want to void?", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then Return
        SqlText = "Update Airline_Invoice set InvoiceAmount=0 Where InvoiceNumber=?"
        cmd = New OleDbCommand(SqlText, Conn)
        ' Only row 0 is read; every loaded row shares the filtered invoice number.
        cmd.Parameters.AddWithValue("@InvoiceNumber", Convert.ToString(DataGridView2.Item("InvoiceNumber", 0).Value))
        da.SelectCommand = cmd
        If Not ds.Tables("VoidInvoice") Is Nothing Then
            ds.Tables("VoidInvoice").Clear()
        End If
        ' Fill runs the UPDATE through the adapter's select command.
        da.Fill(ds, "VoidInvoice")
        ' Clearing the grid makes another click exit at the empty-grid check.
        DataGridView2.Rows.Clear()
    End Sub

    Private Sub Airline_VoidInvoice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Dropping every table in ds stops rows from earlier fills showing up here.
        ds.Tables.Clear()
        Me.WindowState = FormWindowState.Maximized
    End Sub
End Class
