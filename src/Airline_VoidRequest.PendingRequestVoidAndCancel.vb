Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Data.OleDb

Partial Public Class Airline_VoidRequest
    Inherits System.Windows.Forms.Form

    ''' <summary>Each kind of request: the grid that shows its record, its table, key and the columns a void sets.</summary>
    Private Function RequestKind(ByVal RequestForm As String) As Object()
        ' Callers read the array by position: 0 is the grid, 1 the table, 2 the key column, and 3
        ' the SET clause. The SET clause's two "?" take the reason and the user. Reordering the
        ' elements breaks the pending-list click, PickRecord and ButtonVoid_Click.
        Select Case RequestForm
            Case "PaymentCollection" : Return {DataGridViewPaymentCollection, "Airline_Payment_Collection", "ReceiptNo", "PaymentStatus=0, PaymentStatusUpdateFor=?, PaymentStatusUpdateBy=?, PaymentStatusUpdateOn=getdate()"}
            Case "BankDeposit" : Return {DataGridViewBankDeposit, "Airline_CollectionBankDeposit", "DepositID", "DepositStatus=0, StatusUpdateFor=?, StatusUpdateBy=?, StatusUpdateOn=getdate()"}
            Case "MailParcel" : Return {DataGridViewMailParcel, "Airline_Mail_Parcel", "ParcelID", "Active=0, StatusUpdateFor=?, StatusUpdateBy=?, StatusUpdateOn=getdate()"}
            Case "CollectionFundDeposit" : Return {DataGridViewCollectionFundDeposit, "Airline_CollectionFundDeposit", "DepositID", "DepositStatus=0, StatusUpdateFor=?, StatusUpdateBy=?, StatusUpdateOn=getdate()"}
            Case "CollectionFundTransfer" : Return {DataGridViewCollectionFundTransfer, "Airline_CollectionFundTransfer", "TransferID", "TransferStatus=0, StatusUpdateFor=?, StatusUpdateBy=?, StatusUpdateOn=getdate()"}
            Case "CollectionEntry" : Return {DataGridViewCollectionEntry, "Airline_CollectionEntry", "CollectionID", "CollectionStatus=0, StatusUpdateFor=?, StatusUpdateBy=?, StatusUpdateOn=getdate()"}
            ' Invoice has no grid, so it can be voided, but picking it hides every grid and loads
            ' no record.
            Case "Invoice" : Return {Nothing, "Airline_Invoice", "InvoiceNumber", "InvoiceAmount=0, InvoiceStatus=0, StatusUpdateFor=?, StatusUpdateBy=?, StatusUpdateOn=getdate()"}
        End Select
        ' Any other request form text returns Nothing. Callers treat that as no kind: no grid is
        ' shown and a void is refused with "Select Record".
        Return Nothing
    End Function

    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        FillPendingRequest()
    End Sub

    ''' <summary>The request picked: its record is shown in the grid of its kind, ready to be voided or turned down.</summary>
    Private Sub DataGridViewPendingRequest_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewPendingRequest.CellContentClick
        ' A click on the header row gives RowIndex -1, which would fail the Rows lookup below.
        If e.RowIndex < 0 Then Exit Sub
        ' The grid's row index is used directly as the table's row index, so this holds only while
        ' the grid lists the VoidRequest rows in their own order.
        Dim Row As DataRow = ds.Tables("VoidRequest").Rows(e.RowIndex)
        TextBoxRequestForm.Text = Convert.ToString(Row("RequestForm"))
        ' The request's ID goes into this box for every kind, not only receipts. It is the key
        ' that the void and the cancel later match.
        TextBoxReceiptNumber.Text = Convert.ToString(Row("ID"))
        TextBoxReceiveDate.Text = Convert.ToString(Row("Date"))
        ' This text is written to the record's ...UpdateFor column on a void and to Remarks on a
        ' cancel.
        TextBoxPaymentStatusUpdateFor.Text = Convert.ToString(Row("RequestFor"))
        Dim Kind As Object() = RequestKind(TextBoxRequestForm.Text)
        ' Of the six grids, only the one belonging to this kind stays visible. An unknown kind or
        ' Invoice hides them all.
        For Each Grid As DataGridView In {DataGridViewPaymentCollection, DataGridViewBankDeposit, DataGridViewMailParcel, DataGridViewCollectionFundDeposit, DataGridViewCollectionFundTransfer, DataGridViewCollectionEntry}
            Grid.Visible = Kind IsNot Nothing AndAlso Grid Is Kind(0)
        Next
        If Kind Is Nothing OrElse Kind(0) Is Nothing Then Exit Sub
        ' The table and key names come from RequestKind's fixed strings, and only the ID is a
        ' parameter. For example, BankDeposit gives "select * from Airline_CollectionBankDeposit
        ' where DepositID=?".
        cmd = New OleDbCommand("select * from " & Kind(1) & " where " & Kind(2) & "=?", Conn)
        cmd.Parameters.AddWithValue("@ID", TextBoxReceiptNumber.Text)
        da.SelectCommand = cmd
        ' The table is dropped rather than cleared so that its columns are rebuilt from the new
        ' kind's table instead of merging with the last kind's schema.
        If ds.Tables("VoidRecord") IsNot Nothing Then ds.Tables.Remove("VoidRecord")
        da.Fill(ds, "VoidRecord")
        Dim Records As DataGridView = Kind(0)
        ' The grid rows are added by hand, not bound, so the previous record's rows must be
        ' removed first.
        Records.Rows.Clear()
        For Each Record As DataRow In ds.Tables("VoidRecord").Rows
            Dim n As Integer = Records.Rows.Add()
            For Each Column As DataGridViewColumn In Records.Columns
                ' Grid columns that map to no record column are left empty.
                Dim Name As String = RecordColumn(Column.Name, ds.Tables("VoidRecord"))
                If Name <> "" Then Records.Item(Column.Index, n).Value = Record(Name)
                ' The record has no request form column, so both spellings are filled with the
                ' kind's name.
                If Column.Name.Contains("RequestForm") Or Column.Name.Contains("ReqestForm") Then Records.Item(Column.Index, n).Value = TextBoxRequestForm.Text
            Next
        Next
    End Sub

    ''' <summary>The record's column a grid column shows: its own name, or the name without the grid's prefix.</summary>
    Private Function RecordColumn(ByVal GridColumn As String, ByVal Table As DataTable) As String
        ' The name is tried first as it is, then with "dgv" removed, and each try then drops the
        ' first matching prefix. For example, "dgvDepositAmount" becomes "DepositAmount", then
        ' "Amount" if only that exists.
        For Each Name As String In {GridColumn, GridColumn.Replace("dgv", "")}
            If Table.Columns.Contains(Name) Then Return Name
            For Each Prefix As String In {"MailParcel", "Transfer", "Collection", "Deposit"}
                If Name.StartsWith(Prefix) AndAlso Table.Columns.Contains(Name.Substring(Prefix.Length)) Then Return Name.Substring(Prefix.Length)
            Next
        Next
        ' An empty result means no match, and callers skip such columns.
        Return ""
    End Function

    ''' <summary>A record picked in its grid is the one the buttons act on.</summary>
    Private Sub PickRecord(ByVal Grid As DataGridView, ByVal RowIndex As Integer)
        If RowIndex < 0 Then Exit Sub
        Dim Kind As Object() = RequestKind(TextBoxRequestForm.Text)
        ' Clicks in any grid other than the current kind's are ignored.
        If Kind Is Nothing OrElse Kind(0) IsNot Grid Then Exit Sub
        For Each Column As DataGridViewColumn In Grid.Columns
            ' The box takes the value in the column that maps to the kind's key, such as ReceiptNo
            ' for PaymentCollection, so the void acts on the clicked row.
            If RecordColumn(Column.Name, ds.Tables("VoidRecord")) = Kind(2) Then TextBoxReceiptNumber.Text = Convert.ToString(Grid.Item(Column.Index, RowIndex).Value)
        Next
    End Sub

    Private Sub DataGridViewPaymentCollection_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridViewPaymentCollection.RowHeaderMouseClick, DataGridViewBankDeposit.RowHeaderMouseClick, DataGridViewMailParcel.RowHeaderMouseClick, DataGridViewCollectionFundDeposit.RowHeaderMouseClick, DataGridViewCollectionFundTransfer.RowHeaderMouseClick, DataGridViewCollectionEntry.RowHeaderMouseClick
        ' This handler and the CellContentClick one both serve all six grids, so a header click
        ' and a cell click pick a row the same way.
        PickRecord(sender, e.RowIndex)
    End Sub

    Private Sub DataGridViewPaymentCollection_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewPaymentCollection.CellContentClick, DataGridViewBankDeposit.CellContentClick, DataGridViewMailParcel.CellContentClick, DataGridViewCollectionFundDeposit.CellContentClick, DataGridViewCollectionFundTransfer.CellContentClick, DataGridViewCollectionEntry.CellContentClick
        PickRecord(sender, e.RowIndex)
    End Sub

    ''' <summary>Voids the record asked for and closes its request, as the edit screens do.</summary>
    Private Sub ButtonVoid_Click(sender As Object, e As EventArgs) Handles ButtonVoid.Click
        Dim Kind As Object() = RequestKind(TextBoxRequestForm.Text)
        If Kind Is Nothing Or TextBoxReceiptNumber.Text = "" Then
            MessageBox.Show("Select Record", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Answering No leaves both the record and the request untouched.
        If MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' As the edit screens do, a customer's credit gives back what the record had put on it: an MP
        ' receipt had lowered it, a corporate parcel had raised it.
        Dim Credit As String = ""
        ' The credit statements read the record while its status is still 1, so they must come
        ' before the UPDATE that sets it to 0. If the record is not an active MP receipt, the
        ' WHERE subselect finds no customer and no row changes.
        If TextBoxRequestForm.Text = "PaymentCollection" Then Credit = " Update Customer set CurrentCredit=coalesce(CurrentCredit,0)+(select coalesce(CashPayment,0)+coalesce(OtherPayment,0) from Airline_Payment_Collection where ReceiptNo=? and ReceiveFromType='MP' and PaymentStatus=1) Where Customer_Code=(select ReceiveFromID from Airline_Payment_Collection where ReceiptNo=? and ReceiveFromType='MP' and PaymentStatus=1);"
        ' A corporate parcel's customer is matched by name, not by code.
        If TextBoxRequestForm.Text = "MailParcel" Then Credit = " Update Customer set CurrentCredit=coalesce(CurrentCredit,0)-(select coalesce(NetBill,0) from Airline_Mail_Parcel where ParcelID=? and ParcelSenderType='Corporate' and Active=1) Where Customer_Name=(select ParcelSender from Airline_Mail_Parcel where ParcelID=? and ParcelSenderType='Corporate' and Active=1);"
        Dim Values As New List(Of Object)
        ' Each credit statement has two "?" placeholders, both the record key. Its values come
        ' first because OLE DB binds by position.
        If Credit <> "" Then Values.AddRange({TextBoxReceiptNumber.Text, TextBoxReceiptNumber.Text})
        ' The values follow the placeholders in order: reason and user for the SET clause, the key
        ' for its WHERE, then user, kind and key for the request. BankDeposit, with no credit
        ' statement, needs these six.
        Values.AddRange({TextBoxPaymentStatusUpdateFor.Text, UserName, TextBoxReceiptNumber.Text, UserName, TextBoxRequestForm.Text, TextBoxReceiptNumber.Text})
        Dim Sql As String = Credit & " UPDATE " & CStr(Kind(1)) & " SET " & CStr(Kind(3)) & " WHERE " & CStr(Kind(2)) & "=?; UPDATE AlnoLia_VOID_Requests set VoidOn=getdate(), VoidBy=? WHERE [Module]='Airline' and [RequestForm]=? and ID=?;"
        ' All statements go in one command, so they run in the order built.
        RunRequestUpdate(Sql, Values.ToArray())
    End Sub

    ''' <summary>Turns the request down with the remarks given; the record stays as it is.</summary>
    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        ' Unlike a void, a cancel does not need a known kind, so any non-empty request form is
        ' accepted.
        If TextBoxRequestForm.Text = "" Or TextBoxReceiptNumber.Text = "" Then
            MessageBox.Show("Select Record", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If MessageBox.Show("Do you want to cancel the request?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' RequestStatus 'C' marks the request as turned down. The void path only stamps VoidOn and
        ' VoidBy.
        RunRequestUpdate("UPDATE AlnoLia_VOID_Requests set VoidOn=getdate(), VoidBy=?, RequestStatus='C', Remarks=? WHERE [Module]='Airline' and [RequestForm]=? and ID=?;", UserName, TextBoxPaymentStatusUpdateFor.Text, TextBoxRequestForm.Text, TextBoxReceiptNumber.Text)
    End Sub

    Private Sub RunRequestUpdate(ByVal Sql As String, ByVal ParamArray Values As Object())
        cmd = New OleDbCommand(Sql, Conn)
        For Each Value As Object In Values
            ' The names "@p0", "@p1" and so on are only labels. OLE DB binds by position, so
            ' Values must match the "?" order.
            cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, Value)
        Next
        ' On failure the boxes keep their values, so the same request can be tried again.
        Try
            Conn.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        ' Once the boxes are empty, Void and Cancel show "Select Record" until another request is
        ' picked.
        For Each Box As TextBox In {TextBoxRequestForm, TextBoxReceiptNumber, TextBoxReceiveDate, TextBoxPaymentStatusUpdateFor}
            Box.Text = ""
        Next
        ' The pending list is reloaded after every successful change.
        FillPendingRequest()
    End Sub
End Class
