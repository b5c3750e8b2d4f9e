Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Data.OleDb
Imports System.Net.Mail

Partial Public Class Airline_CreateInvoice
    Inherits Form

    ''' <summary>Fills the lists an invoice is made from; the user issues it from the branch of the job area.</summary>
    Private Sub Airline_CreateInvoice_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The window opens maximized, and the lists below are filled before any default value is
        ' set into them.
        WindowState = FormWindowState.Maximized
        ComboBoxCustomerType.Items.Clear()
        ' Only these two entries exist. The handlers compare the type's text with "Agency" and
        ' treat anything else, including the blank start, as Customer.
        ComboBoxCustomerType.Items.AddRange(New Object() {"Agency", "Customer"})
        ComboboxCurrency.Text = "BDT"
        ' Each pair holds a dataset table name and the query that fills it. Every query unions in
        ' a blank row, so each list can be left empty, and union also drops repeated names. The
        ' sector query pairs every city code with every other one, so three codes A, B and C give
        ' six sectors: A-B, A-C, B-A, B-C, C-A and C-B.
        For Each List As String() In {New String() {"InvoiceBranch", "select '' as Branch union select Branch from Airline_Branch"}, New String() {"InvoiceMembers", "select '' as MemberName, '' as LoginName union select MemberName, LoginName from Members"},
                New String() {"InvoicePassenger", "select '' as PASSENGER_NAME union select PASSENGER_NAME from Airline_Passenger"}, New String() {"InvoiceSector", "select '' as Sector union select a.CityCode + '-' + b.CityCode from Airline_City a, Airline_City b where a.CityCode<>b.CityCode"}}
            da.SelectCommand = New OleDbCommand(List(1), Conn)
            ' Fill adds rows to a table that already exists, so the table is emptied first.
            ' Without this, each reload of the form would repeat every entry.
            If ds.Tables(List(0)) IsNot Nothing Then ds.Tables(List(0)).Clear()
            da.Fill(ds, List(0))
        Next
        ' The last two arguments are the column shown and the column read back through
        ' SelectedValue. The staff lists show MemberName and return LoginName, which ShowStaff
        ' works with.
        PopulateComboV2(ComboBoxBranch, ds.Tables("InvoiceBranch"), "Branch", "Branch")
        PopulateComboV2(ComboBoxIssuedBy, ds.Tables("InvoiceMembers"), "MemberName", "LoginName")
        ' The checked-by and authorized-by lists each get their own copy of the members table.
        ' Picking a name in one of the three staff lists then does not move the others.
        PopulateComboV2(ComboBoxCheckedBy, ds.Tables("InvoiceMembers").Copy(), "MemberName", "LoginName")
        PopulateComboV2(ComboBoxAuthorizedBy, ds.Tables("InvoiceMembers").Copy(), "MemberName", "LoginName")
        PopulateComboV2(ComboBoxPassengerName, ds.Tables("InvoicePassenger"), "PASSENGER_NAME", "PASSENGER_NAME")
        PopulateComboV2(ComboBoxSector, ds.Tables("InvoiceSector"), "Sector", "Sector")
        ' The passenger box starts empty, so no passenger is preset for the first line.
        ComboBoxPassengerName.Text = ""
        ' The default branch is the one whose Location equals the job area on the user's newest
        ' EmployeeData row by JoiningDateTime. The query returns Branch and Location, and only the
        ' Branch column is taken.
        ComboBoxBranch.Text = GetSingleData("Airline_Branch", "Branch", "select Branch,Location from Airline_Branch Where Location=(Select top 1 JobArea from EmployeeData Where EmployeeID=? order by JoiningDateTime Desc)", UserName)
        ' Setting the login fires TextBoxIssuedByID_TextChanged. That handler selects the user in
        ' the issued-by list and fills in designation and department.
        TextBoxIssuedByID.Text = UserName
        LoadFormSettings()
    End Sub

    Private Sub ComboBoxBranch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxBranch.SelectedIndexChanged
        ' The Location list holds only the rows of Airline_Branch that carry the chosen branch
        ' name. It is rebuilt on every change of branch.
        cmd = New OleDbCommand("select Location from Airline_Branch where Branch=?", Conn)
        cmd.Parameters.AddWithValue("@Branch", ComboBoxBranch.Text)
        da.SelectCommand = cmd
        If ds.Tables("InvoiceLocation") IsNot Nothing Then ds.Tables("InvoiceLocation").Clear()
        da.Fill(ds, "InvoiceLocation")
        PopulateComboV2(ComboBoxLocation, ds.Tables("InvoiceLocation"), "Location", "Location")
    End Sub

    ''' <summary>Agencies or customers, as the type says, are the ones invoiced.</summary>
    Private Sub ComboBoxCustomerType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCustomerType.SelectedIndexChanged
        ' An agency counts as active unless AgencyActive is 0, because coalesce reads a null as 1.
        ' A customer needs CustomerActive to equal 1 exactly, so a null there leaves it out.
        SqlText = IIf(ComboBoxCustomerType.Text = "Agency", "select '' as Name union select AGENCY_NAME from Airline_Agency Where coalesce(AgencyActive,1)=1", "select '' as Name union select CUSTOMER_NAME from Customer Where CustomerActive=1")
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        If ds.Tables("InvoiceTo") IsNot Nothing Then ds.Tables("InvoiceTo").Clear()
        da.Fill(ds, "InvoiceTo")
        ComboBoxInvoiceTo.Items.Clear()
        PopulateComboV2(ComboBoxInvoiceTo, ds.Tables("InvoiceTo"), "Name", "Name")
    End Sub

    ''' <summary>The party's code, address and contact person come with its name.</summary>
    Private Sub ComboBoxInvoiceTo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxInvoiceTo.SelectedIndexChanged
        ' A blank choice, such as the union's empty row, leaves code, address and contact as they
        ' were.
        If ComboBoxInvoiceTo.Text = "" Then Exit Sub
        Dim Name As String = ComboBoxInvoiceTo.Text
        If ComboBoxCustomerType.Text = "Agency" Then
            ' Each lookup goes by name with top 1. If two parties share a name, the first row
            ' found supplies the code, address and contact.
            TextBoxCutomerID.Text = GetSingleData("Airline_Agency", "Code", "select top 1 AGENCY_CODE as Code from Airline_Agency Where AGENCY_NAME=?", Name)
            TextBoxInvoiceToAddress.Text = GetSingleData("Airline_Agency", "Address", "select top 1 coalesce(Agency_ADDRESS_1,'') + ' ' + coalesce(Agency_ADDRESS_CITY,'') as Address from Airline_Agency Where AGENCY_NAME=?", Name).Trim
            ComboBoxAttention.Text = GetSingleData("Airline_Agency", "Contact", "select top 1 coalesce(KeyContactPerson,'') as Contact from Airline_Agency Where AGENCY_NAME=?", Name)
        Else
            TextBoxCutomerID.Text = GetSingleData("Customer", "Code", "select top 1 CUSTOMER_CODE as Code from Customer Where CUSTOMER_NAME=?", Name)
            TextBoxInvoiceToAddress.Text = GetSingleData("Customer", "Address", "select top 1 coalesce(CUSTOMER_ADDRESS_1,'') + ' ' + coalesce(CUSTOMER_ADDRESS_CITY,'') as Address from Customer Where CUSTOMER_NAME=?", Name).Trim
            ComboBoxAttention.Text = GetSingleData("Customer", "Contact", "select top 1 coalesce(ContactPerson,'') as Contact from Customer Where CUSTOMER_NAME=?", Name)
        End If
    End Sub

    Private Sub TextBoxCutomerID_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCutomerID.TextChanged
        Dim Code As String = TextBoxCutomerID.Text
        ' This is the reverse lookup: a code typed or set here finds its party name in the table
        ' chosen by the customer type. IIf evaluates both arguments, so the agency query and the
        ' customer query both run on every change, and the type only decides which result is kept.
        Dim Name As String = IIf(ComboBoxCustomerType.Text = "Agency", GetSingleData("Airline_Agency", "Name", "select AGENCY_NAME as Name from Airline_Agency Where AGENCY_CODE=?", Code), GetSingleData("Customer", "Name", "select CUSTOMER_NAME as Name from Customer Where CUSTOMER_CODE=?", Code))
        ' The name is copied only when it was found and differs from the current one. This stops
        ' this handler and the name handler, which sets this box again, from setting each other
        ' without end. An unknown code leaves the party as it is.
        If Name <> "" And ComboBoxInvoiceTo.Text <> Name Then ComboBoxInvoiceTo.Text = Name
    End Sub

    ''' <summary>A staff member's login, designation and department come with the name, and the reverse.</summary>
    Private Sub ShowStaff(ByVal Login As String, ByVal Name As ComboBox, ByVal ID As TextBox, ByVal Designation As TextBox, ByVal Department As TextBox)
        ' ShowStaff is reached from a staff list's selection and from its login box, and each side
        ' sets the other. Because both sets check for a difference first, the nested call finds
        ' both sides already equal and the exchange stops. Example: picking a member sets the
        ' login box; its TextChanged calls back here with the same login, and neither control is
        ' set again.
        If ID.Text <> Login Then ID.Text = Login
        If Name.SelectedValue Is Nothing OrElse Name.SelectedValue.ToString <> Login Then Name.SelectedValue = Login
        ' Designation comes from the newest EmployeeData row for the login, and department comes
        ' from Members. Null values come back as '' through coalesce.
        Designation.Text = GetSingleData("EmployeeData", "EmployeePosition", "select top 1 coalesce(EmployeePosition,'') as EmployeePosition from EmployeeData Where EmployeeID=? order by JoiningDateTime desc", Login)
        Department.Text = GetSingleData("Members", "MemberDepartment", "select top 1 coalesce(MemberDepartment,'') as MemberDepartment from Members Where LoginName=?", Login)
    End Sub

    Private Sub ComboBoxIssuedBy_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxIssuedBy.SelectedIndexChanged
        ' A change that leaves nothing selected has a null SelectedValue and is ignored.
        If ComboBoxIssuedBy.SelectedValue IsNot Nothing Then ShowStaff(ComboBoxIssuedBy.SelectedValue.ToString, ComboBoxIssuedBy, TextBoxIssuedByID, TextBoxIssuedByDesignation, TextBoxIssuedByDepartment)
    End Sub

    Private Sub ComboBoxCheckedBy_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCheckedBy.SelectedIndexChanged
        If ComboBoxCheckedBy.SelectedValue IsNot Nothing Then ShowStaff(ComboBoxCheckedBy.SelectedValue.ToString, ComboBoxCheckedBy, TextBoxCheckedByID, TextBoxCheckedByDesignation, TextBoxCheckedByDepartment)
    End Sub

    Private Sub ComboBoxAuthorizedBy_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxAuthorizedBy.SelectedIndexChanged
        If ComboBoxAuthorizedBy.SelectedValue IsNot Nothing Then ShowStaff(ComboBoxAuthorizedBy.SelectedValue.ToString, ComboBoxAuthorizedBy, TextBoxAuthorizedByID, TextBoxAuthorizedByDesignation, TextBoxAuthorizedByDepartment)
    End Sub

    Private Sub TextBoxIssuedByID_TextChanged(sender As Object, e As EventArgs) Handles TextBoxIssuedByID.TextChanged
        ' TextChanged fires on every keystroke, so each partial login is looked up in turn while
        ' it is typed.
        ShowStaff(TextBoxIssuedByID.Text, ComboBoxIssuedBy, TextBoxIssuedByID, TextBoxIssuedByDesignation, TextBoxIssuedByDepartment)
    End Sub

    Private Sub TextBoxCheckedByID_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCheckedByID.TextChanged
        ShowStaff(TextBoxCheckedByID.Text, ComboBoxCheckedBy, TextBoxCheckedByID, TextBoxCheckedByDesignation, TextBoxCheckedByDepartment)
    End Sub

    Private Sub TextBoxAuthorizedByID_TextChanged(sender As Object, e As EventArgs) Handles TextBoxAuthorizedByID.TextChanged
        ShowStaff(TextBoxAuthorizedByID.Text, ComboBoxAuthorizedBy, TextBoxAuthorizedByID, TextBoxAuthorizedByDesignation, TextBoxAuthorizedByDepartment)
    End Sub

    ''' <summary>A PNR is kept in capitals; a passenger and ticket paid for before under it are filled in.</summary>
    Private Sub TextBoxPNR_LostFocus(sender As Object, e As EventArgs) Handles TextBoxPNR.LostFocus
        ' Trimming and upper-casing before the lookups means " ab12cd " and "AB12CD" find the same
        ' payment rows.
        TextBoxPNR.Text = TextBoxPNR.Text.Trim.ToUpper
        If TextBoxPNR.Text = "" Then Exit Sub
        ' Passenger and ticket are each filled only while still empty, from the most recent
        ' payment collection under this PNR by EntryOn. Values the user typed are never
        ' overwritten.
        If ComboBoxPassengerName.Text = "" Then ComboBoxPassengerName.Text = GetSingleData("Airline_Payment_Collection", "ReceiveFrom", "select top 1 ReceiveFrom from Airline_Payment_Collection Where PNR=? order by EntryOn desc", TextBoxPNR.Text)
        If TextBoxTicketNo.Text = "" Then TextBoxTicketNo.Text = GetSingleData("Airline_Payment_Collection", "TicketNo", "select top 1 coalesce(TicketNo,'') as TicketNo from Airline_Payment_Collection Where PNR=? order by EntryOn desc", TextBoxPNR.Text)
    End Sub

    ''' <summary>The passenger's last PNR and ticket are offered.</summary>
    Private Sub ComboBoxPassengerName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPassengerName.SelectedIndexChanged
        ' Or evaluates both tests. The lookup runs only when a passenger is named and the PNR is
        ' still blank, so an existing PNR is kept.
        If ComboBoxPassengerName.Text = "" Or TextBoxPNR.Text <> "" Then Exit Sub
        ' The PNR comes from the passenger's most recent invoice line by IssueDate.
        TextBoxPNR.Text = GetSingleData("Airline_InvoiceItems", "PNR", "select top 1 coalesce(PNR,'') as PNR from Airline_InvoiceItems Where PassengerName=? order by IssueDate desc", ComboBoxPassengerName.Text)
    End Sub

    ''' <summary>A passenger typed for the first time joins the passenger list.</summary>
    Private Sub ComboBoxPassengerName_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxPassengerName.LostFocus
        Dim Name As String = ComboBoxPassengerName.Text.Trim
        ' A blank box, or a name the lookup already finds, ends here, so only new names are
        ' inserted.
        If Name = "" OrElse GetSingleData("Airline_Passenger", "PASSENGER_NAME", "select PASSENGER_NAME from Airline_Passenger Where PASSENGER_NAME=?", Name) <> "" Then Exit Sub
        ' The new code is one more than the largest stored code read as a number. Codes 1, 2 and 7
        ' give 8, and an empty table gives 1 through coalesce. The cast needs every stored
        ' PASSENGER_CODE to be numeric.
        cmd = New OleDbCommand("INSERT INTO Airline_Passenger (PASSENGER_CODE, PASSENGER_NAME) VALUES ((select coalesce(max(cast(PASSENGER_CODE as Numeric(18,0))),0)+1 from Airline_Passenger), ?)", Conn)
        cmd.Parameters.AddWithValue("@Name", Name)
        Try
            Conn.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' The connection is closed whether the insert succeeded or not; a failed insert is only
        ' reported.
        Conn.Close()
    End Sub

    ''' <summary>The due date is never before the invoice date.</summary>
    Private Sub DateTimePickerInvoiceDate_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerInvoiceDate.ValueChanged
        ' Example: with the due date on day 5 and the invoice date moved to day 9, the due date
        ' becomes day 9. Moving the invoice date back to day 3 then leaves the due date on day 9.
        If DateTimePickerDueDate.Value.Date < DateTimePickerInvoiceDate.Value.Date Then DateTimePickerDueDate.Value = DateTimePickerInvoiceDate.Value
    End Sub

    ''' <summary>The ticket typed above becomes a line of the invoice.</summary>
    Private Sub ButtonAddParticular_Click(sender As Object, e As EventArgs) Handles ButtonAddParticular.Click
        ' Val turns blank or non-numeric text into 0, so an amount of "", "abc" or "0" is refused,
        ' while a negative amount passes. PNR, sector and class may be blank.
        If ComboBoxPassengerName.Text.Trim = "" Or TextBoxTicketNo.Text.Trim = "" Or Val(TextBoxAmount.Text) = 0 Then
            MessageBox.Show("Provide passenger, ticket no. and amount", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Values go in by position and must follow the grid's column order. SaveInvoice reads them
        ' back by the names IssueDate, PNR, TicketNumber, PassengerName, Sector, PassengerClass,
        ' Amount and Remarks, and Amount is stored as a number.
        DataGridView1.Rows.Add(DateTimePickerIssueDate.Value.Date, TextBoxPNR.Text, TextBoxTicketNo.Text, ComboBoxPassengerName.Text, ComboBoxSector.Text, ComboBoxPassengerClass.Text, Val(TextBoxAmount.Text), TextBoxRemarks.Text)
        ' Only the per-ticket fields are emptied. Issue date, sector and class stay for the next
        ' line.
        For Each Box As Control In New Control() {TextBoxPNR, TextBoxTicketNo, ComboBoxPassengerName, TextBoxAmount, TextBoxRemarks}
            Box.Text = ""
        Next
        InvoiceTotal()
    End Sub

    Private Sub InvoiceTotal()
        ' The total adds Val of every Amount cell and skips the grid's blank new-entry row. Val
        ' reads "2500.5" as 2500.5 and an empty cell as 0, so lines of 1500 and 2500.5 give
        ' 4000.5.
        TextBoxGrandTotal.Text = DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Sum(Function(r) Val(r.Cells("Amount").Value))
    End Sub

    Private Sub DataGridView1_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        ' Deleting a line in the grid recalculates the total.
        InvoiceTotal()
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' EndEdit commits the value still being edited, so the total includes it.
        DataGridView1.EndEdit()
        InvoiceTotal()
    End Sub

    ''' <summary>Invoices entered between the dates.</summary>
    Private Sub ButtonShowCollectionRecords_Click(sender As Object, e As EventArgs) Handles ButtonShowCollectionRecords.Click
        ' The column order of this select must match DataGridView2's columns, because each row is
        ' added by position from its ItemArray.
        cmd = New OleDbCommand("select InvoiceNumber, InvoiceDate, InvoiceTo, InvoiceAmount, InvoiceCurrency, InvoiceNote, EntryBy, EntryOn, Branch, Location from Airline_Invoice Where InvoiceDate>=? and InvoiceDate<=? order by InvoiceNumber", Conn)
        cmd.Parameters.AddWithValue("@DateFrom", DateTimePickerDateFrom.Value.Date)
        ' The end is pushed to 23:59:59 of the chosen day, so invoices stamped with a time on that
        ' day are still included. The date and time are joined as text and parsed back by CDate
        ' under the current culture.
        cmd.Parameters.AddWithValue("@DateTo", CDate(DateTimePickerDateTo.Value.Date & " 23:59:59"))
        da.SelectCommand = cmd
        If ds.Tables("InvoiceRecords") IsNot Nothing Then ds.Tables("InvoiceRecords").Clear()
        da.Fill(ds, "InvoiceRecords")
        DataGridView2.Rows.Clear()
        For Each row As DataRow In ds.Tables("InvoiceRecords").Rows
            DataGridView2.Rows.Add(row.ItemArray)
        Next
    End Sub

    ''' <summary>The invoice picked in the list is the one shown, mailed or voided.</summary>
    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        ' A click on the header row carries index -1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub
        PickInvoice(e.RowIndex)
    End Sub

    Private Sub PickInvoice(ByVal RowIndex As Integer)
        ' TextBoxInvoiceNumber is the number that the show, mail and void-request buttons all
        ' read.
        TextBoxInvoiceNumber.Text = Convert.ToString(DataGridView2.Item("InvoiceNumber", RowIndex).Value)
        ' FormattedValue keeps the date as the grid displays it, as text.
        ' ButtonSendVoidRequest_Click later sends that text as the request date.
        PickedInvoiceDate = Convert.ToString(DataGridView2.Item("InvoiceDate", RowIndex).FormattedValue)
    End Sub

    ''' <summary>
    ''' This is empty until a row is picked, and PickInvoice is the only code that sets it.
    ''' </summary>
    Dim PickedInvoiceDate As String = ""

    ''' <summary>Shows the invoice in TextBoxInvoiceNumber.</summary>
    Private Sub ButtonShowInvoice_Click(sender As Object, e As EventArgs) Handles ButtonShowInvoice.Click
        If TextBoxInvoiceNumber.Text.Trim = "" Then
            MessageBox.Show("Provide Invoice No.", belnelor)
            Exit Sub
        End If
        ' InvoiceReport shows its own error and returns Nothing on failure, hence the check before
        ' a viewer is opened.
        Dim rptDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument = InvoiceReport(TextBoxInvoiceNumber.Text.Trim)
        If rptDoc Is Nothing Then Exit Sub
        Dim frmReport As New Report
        frmReport.CrystalReportViewer1.ReportSource = rptDoc
        frmReport.WindowState = FormWindowState.Maximized
        ' The viewer opens as a child of the same MDI parent as this form.
        frmReport.MdiParent = Me.MdiParent
        frmReport.Show()
    End Sub

    Private Function InvoiceReport(ByVal InvoiceNo As String) As CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' Only the report name and the invoice number vary. Every other argument of the stored
        ' procedure is fixed, with a wide date range and administrator set.
        SqlText = "Exec Airline_spReports @ReportName='Invoice', @DateFrom='1/1/2000', @DateTo='1/1/2030', @Administrator=1, @EntryBy='', @BankReconciliationStatus='', @DepositType='', @InvoiceNo=?, @ID='', @ReceiptNumber='', @ReceiveFromType='', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@InvoiceNo", InvoiceNo)
            da.SelectCommand = cmd
            ' Constraint checks are switched off on the shared dataset so the procedure's rows
            ' load without them. The setting stays off for every later fill into ds.
            ds.EnforceConstraints = False
            If ds.Tables("InvoiceReport") IsNot Nothing Then ds.Tables("InvoiceReport").Clear()
            da.Fill(ds, "InvoiceReport")
            ' A new ReportDocument is loaded on each call from the Reports folder under
            ' ResourcePath.
            Dim rptDoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rptDoc.Load(ResourcePath & "\Reports\CrystalReport_Airline_Invoice.rpt")
            ' The report gets a copy of the table, so later fills of InvoiceReport do not change a
            ' report already shown.
            rptDoc.SetDataSource(ds.Tables("InvoiceReport").Copy())
            rptDoc.SetParameterValue("Company", companyTitle)
            rptDoc.SetParameterValue("UserName", UserFullName & " (" & UserName & ")")
            Return rptDoc
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Writes the invoice and its particulars (an update replaces them), then lists and shows it.
    ''' </summary>
    Private Sub SaveInvoice(ByVal InvoiceNo As String, ByVal IsUpdate As Boolean)
        ' The grid's blank new-entry row is left out, so it is neither counted nor saved.
        Dim Items As List(Of DataGridViewRow) = DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).ToList()
        ' Saving needs a party, a currency and at least one line.
        If ComboBoxInvoiceTo.Text.Trim = "" Or Items.Count = 0 Or ComboboxCurrency.Text = "" Then
            MessageBox.Show("Provide invoice to, currency and particulars", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' The total is recomputed here so that InvoiceAmount matches the lines, even if a cell
        ' changed since the last total.
        InvoiceTotal()
        ' The keys are Airline_Invoice column names, 16 in all. Keys and Values enumerate in the
        ' same order, so the nth column in the built SQL meets the nth parameter. Dates are saved
        ' without their time part.
        Dim Values As New Dictionary(Of String, Object) From {{"InvoiceTo", ComboBoxInvoiceTo.Text}, {"InvoiceToType", ComboBoxCustomerType.Text}, {"InvoiceToID", TextBoxCutomerID.Text}, {"InvoiceToAddress", TextBoxInvoiceToAddress.Text}, {"Attention", ComboBoxAttention.Text}, {"AttentionDesignation", TextBoxAttentionDesignation.Text},
            {"InvoiceAmount", Val(TextBoxGrandTotal.Text)}, {"InvoiceCurrency", ComboboxCurrency.Text}, {"InvoiceDate", DateTimePickerInvoiceDate.Value.Date}, {"DueDate", DateTimePickerDueDate.Value.Date}, {"InvoiceNote", TextBoxNote.Text}, {"Branch", ComboBoxBranch.Text}, {"Location", ComboBoxLocation.Text},
            {"IssuedBy", TextBoxIssuedByID.Text}, {"CheckedBy", TextBoxCheckedByID.Text}, {"AuthorizedBy", TextBoxAuthorizedByID.Text}}
        If IsUpdate Then
            ' On the update path the parameters must come in this order: the DELETE's invoice
            ' number, the 16 SET values, then the WHERE invoice number, which is 18 before the
            ' lines. Deleting and then re-inserting the lines makes the stored particulars equal
            ' the grid.
            cmd = New OleDbCommand("DELETE FROM Airline_InvoiceItems WHERE InvoiceNumber=?; UPDATE Airline_Invoice SET " & String.Join(",", Values.Keys.Select(Function(k) k & "=?")) & " WHERE InvoiceNumber=?;", Conn)
            ' This first positional ? belongs to the DELETE.
            cmd.Parameters.AddWithValue("@p", InvoiceNo)
        Else
            ' EntryBy and IsSettled are written only for a new invoice, so an update keeps the
            ' stored values.
            Values.Add("EntryBy", UserName)
            Values.Add("IsSettled", 0)
            ' On the insert path there are 18 columns (the 16 plus EntryBy and IsSettled) and then
            ' InvoiceNumber, which makes 19 placeholders.
            cmd = New OleDbCommand("INSERT INTO Airline_Invoice (" & String.Join(",", Values.Keys) & ",InvoiceNumber) VALUES (" & String.Join(",", Values.Keys.Select(Function(k) "?")) & ",?);", Conn)
        End If
        For Each Value As Object In Values.Values
            ' OleDb binds parameters by position, not by name. The running count only keeps each
            ' name distinct.
            cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, Value)
        Next
        ' This single value ends both paths: it fills the UPDATE's WHERE or the INSERT's last
        ' column.
        cmd.Parameters.AddWithValue("@InvoiceNumber", InvoiceNo)
        For Each Row As DataGridViewRow In Items
            ' Each line appends its own INSERT with nine ? placeholders, since IsSettled is a
            ' literal 0, so two lines add 18 parameters. The whole batch runs in one
            ' ExecuteNonQuery.
            cmd.CommandText &= " INSERT INTO Airline_InvoiceItems (InvoiceNumber, IssueDate, PNR, TicketNumber, PassengerName, Sector, PassengerClass, Amount, Remarks, IsSettled) VALUES (?,?,?,?,?,?,?,?,?,0);"
            ' The values follow the INSERT's column list. CDate needs IssueDate to hold a date,
            ' Val turns a non-numeric amount into 0, and Convert.ToString turns an empty cell into
            ' "".
            For Each Value As Object In New Object() {InvoiceNo, CDate(Row.Cells("IssueDate").Value), Convert.ToString(Row.Cells("PNR").Value), Convert.ToString(Row.Cells("TicketNumber").Value), Convert.ToString(Row.Cells("PassengerName").Value), Convert.ToString(Row.Cells("Sector").Value), Convert.ToString(Row.Cells("PassengerClass").Value), Val(Row.Cells("Amount").Value), Convert.ToString(Row.Cells("Remarks").Value)}
                cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, Value)
            Next
        Next
        Try
            Conn.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        ' The number is set first so that the refreshed list and ButtonShowInvoice_Click both show
        ' the invoice just written.
        TextBoxInvoiceNumber.Text = InvoiceNo
        ' The list reloads for the dates now in the From and To pickers, so the new invoice
        ' appears only if its date falls between them.
        ButtonShowCollectionRecords_Click(Nothing, EventArgs.Empty)
        ButtonShowInvoice_Click(Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>Empties the invoice for the next one.</summary>
    Private Sub ButtonClear_Click(sender As Object, e As EventArgs) Handles ButtonClear.Click
        DataGridView1.Rows.Clear()
        ' Issued-by login, currency, branch, location, customer type, dates, sector and class are
        ' kept for the next invoice. Emptying the checked-by and authorized-by login boxes runs
        ' ShowStaff with an empty login through their TextChanged handlers.
        For Each Box As Control In New Control() {TextBoxInvoiceNumber, TextBoxCutomerID, ComboBoxInvoiceTo, TextBoxInvoiceToAddress, ComboBoxAttention, TextBoxAttentionDesignation, TextBoxNote, TextBoxCheckedByID, TextBoxAuthorizedByID, TextBoxPNR, TextBoxTicketNo, ComboBoxPassengerName, TextBoxAmount, TextBoxRemarks, TextBoxGrandTotal}
            Box.Text = ""
        Next
    End Sub

    Private Sub LoadFormSettings()
        ' The mail-to list lives in one EmailCommunication row keyed by EmailFor, and
        ' ButtonEmailSave_Click writes back to the same row.
        TextBoxEmailTo.Text = GetSingleData("EmailCommunication", "MailTo", "select MailTo from [EmailCommunication] Where EmailFor='Airline Invoice'")
        ' GroupBoxSendEmailSetting is shown only when UserType is "Administrator".
        GroupBoxSendEmailSetting.Visible = IIf(UserType = "Administrator", True, False)
    End Sub

    ''' <summary>A new invoice takes the next number of the year: INV, the year's two digits, six digits.</summary>
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        ' The prefix is INV plus two digits of the current year, five characters in all, which is
        ' why the query compares left(InvoiceNumber,5).
        Dim Prefix As String = "INV" & Format(Now, "yy")
        ' The next serial is the largest last-six-digit number among this year's invoices, plus 1.
        ' With none yet, coalesce gives 0 + 1 = 1. Example: after INVyy000041 the next serial is
        ' 42.
        cmd = New OleDbCommand("select coalesce(max(cast(right(InvoiceNumber,6) as Numeric(18,0))),0)+1 as N from Airline_Invoice where left(InvoiceNumber,5)=?", Conn)
        cmd.Parameters.AddWithValue("@Prefix", Prefix)
        da.SelectCommand = cmd
        If ds.Tables("InvoiceNo") IsNot Nothing Then ds.Tables("InvoiceNo").Clear()
        da.Fill(ds, "InvoiceNo")
        ' ToString("000000") pads the serial to at least six digits, so 42 gives INVyy000042. The
        ' number is fixed before SaveInvoice asks the user to confirm.
        SaveInvoice(Prefix & CLng(ds.Tables("InvoiceNo").Rows(0)(0)).ToString("000000"), False)
    End Sub

    Private Sub DataGridView2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
        ' A click on a cell's content, or on a row header, picks the invoice just as a plain cell
        ' click does.
        If e.RowIndex >= 0 Then PickInvoice(e.RowIndex)
    End Sub

    Private Sub DataGridView2_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView2.RowHeaderMouseClick
        If e.RowIndex >= 0 Then PickInvoice(e.RowIndex)
    End Sub

    ''' <summary>Asks for the picked invoice to be voided, unless a request for it stands already.</summary>
    Private Sub ButtonSendVoidRequest_Click(sender As Object, e As EventArgs) Handles ButtonSendVoidRequest.Click
        If TextBoxInvoiceNumber.Text.Trim = "" Or TextBoxVoidRequestFor.Text.Trim = "" Then
            MessageBox.Show("Select the invoice and give the reason", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' When no request row exists the result is "". A request row whose status is null reads as
        ' "W" through coalesce.
        Dim Status As String = GetSingleData("AlnoLia_VOID_Requests", "RequestStatus", "select coalesce(RequestStatus,'W') as RequestStatus from AlnoLia_VOID_Requests where Module='Airline' and RequestForm='Invoice' and ID=?", TextBoxInvoiceNumber.Text.Trim)
        ' "W" counts as pending and "C" as turned down; any other non-empty status is taken as
        ' approved. Only an invoice with no request row at all goes on to be sent.
        If Status = "W" Then MessageBox.Show("Request pending") : Exit Sub
        If Status = "C" Then MessageBox.Show("Request was send before but not approved.") : Exit Sub
        If Status <> "" Then MessageBox.Show("Request already approved") : Exit Sub
        If MessageBox.Show("Do you want to send void request?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        cmd = New OleDbCommand("INSERT INTO [AlnoLia_VOID_Requests]([Module],[RequestForm],[ID],[Date],[RequestFor],[EntryBy]) VALUES ('Airline','Invoice',?,?,?,?)", Conn)
        ' The four values fill the ? placeholders in order: invoice number, date, reason and user.
        ' The date is the picked row's displayed date text, or the invoice-date picker when no row
        ' was picked. CObj gives If a common Object type for its two branches.
        For Each Value As Object In New Object() {TextBoxInvoiceNumber.Text.Trim, If(PickedInvoiceDate = "", CObj(DateTimePickerInvoiceDate.Value.Date), PickedInvoiceDate), TextBoxVoidRequestFor.Text, UserName}
            cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, Value)
        Next
        Try
            Conn.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        ' The box shows PickedInvoiceDate, the text of the picked row's date.
        TextBoxInvoiceDate.Text = PickedInvoiceDate
        TextBoxVoidRequestFor.Text = ""
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
    End Sub

    Private Sub ButtonEmailSave_Click(sender As Object, e As EventArgs) Handles ButtonEmailSave.Click
        If MessageBox.Show("Do you want to update mail to records?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' This overwrites the whole comma-separated list stored for invoice mail.
        cmd = New OleDbCommand("UPDATE EmailCommunication SET MailTo=? Where EmailFor='Airline Invoice'", Conn)
        cmd.Parameters.AddWithValue("@MailTo", TextBoxEmailTo.Text)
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
    End Sub

    ''' <summary>Mails the invoice, as a PDF, to the addresses in the box.</summary>
    Private Sub ButtonSendEmail_Click(sender As Object, e As EventArgs) Handles ButtonSendEmail.Click
        If TextBoxInvoiceNumber.Text.Trim = "" Then
            MessageBox.Show("Provide Invoice No.", belnelor)
            Exit Sub
        End If
        Try
            ' All mail settings come from the EmailCommunication row for invoice mail, and only
            ' its first row is used.
            da.SelectCommand = New OleDbCommand("SELECT [NetworkCredentialUserName],[NetworkCredentialPassword],[SMTPHost],[MailFrom],[MailSubject],[MailBody],[SMTPPort] FROM [EmailCommunication] Where EmailFor='Airline Invoice'", Conn)
            If ds.Tables("EmailCommunicationTable") IsNot Nothing Then ds.Tables("EmailCommunicationTable").Clear()
            da.Fill(ds, "EmailCommunicationTable")
            If ds.Tables("EmailCommunicationTable").Rows.Count < 1 Then
                MessageBox.Show("Please contact with belnelor for email credential setting.")
                Exit Sub
            End If
            Dim Setting As DataRow = ds.Tables("EmailCommunicationTable").Rows(0)
            Dim SmtpServer As SmtpClient
            ' One host named in the code gets a client with only its host set, so the client's
            ' default port and SSL settings apply. Any other host gets SSL and network delivery,
            ' with port SMTPPort, or 587 when that is null.
            If Setting("SMTPHost").ToString.Trim = "mail.belnelor.com" Then
                SmtpServer = New SmtpClient(Setting("SMTPHost").ToString.Trim)
            Else
                SmtpServer = New SmtpClient With {.EnableSsl = True, .UseDefaultCredentials = False, .Host = Setting("SMTPHost").ToString.Trim, .Port = IIf(IsDBNull(Setting("SMTPPort")), 587, Setting("SMTPPort")), .DeliveryMethod = SmtpDeliveryMethod.Network}
            End If
            ' Both kinds of client take their user name and password from the settings row.
            SmtpServer.Credentials = New Net.NetworkCredential(Setting("NetworkCredentialUserName").ToString, Setting("NetworkCredentialPassword").ToString)
            ' The PDF is written to a fixed local folder, named after the invoice number, and the
            ' folder is created if it does not exist.
            Dim FileName As String = "D:\Belnelor\ERPReports\OperationReports\Invoice " & TextBoxInvoiceNumber.Text.Trim & ".pdf"
            If Not IO.Directory.Exists("D:\Belnelor\ERPReports\OperationReports\") Then IO.Directory.CreateDirectory("D:\Belnelor\ERPReports\OperationReports\")
            ' The report is built exactly as for viewing; if it fails, InvoiceReport has already
            ' shown the error.
            Dim rptDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument = InvoiceReport(TextBoxInvoiceNumber.Text.Trim)
            If rptDoc Is Nothing Then Exit Sub
            With rptDoc.ExportOptions
                .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                .DestinationOptions = New CrystalDecisions.Shared.DiskFileDestinationOptions With {.DiskFileName = FileName}
            End With
            rptDoc.Export()
            Dim objRegex As New RegexUtilities
            ' Each comma-separated address is trimmed and checked by RegexUtilities.IsValidEmail.
            ' Invalid ones are skipped without a message, so a list of one valid and one malformed
            ' entry sends one mail.
            For Each Address As String In TextBoxEmailTo.Text.Split(","c)
                If objRegex.IsValidEmail(Address.Trim) Then
                    ' Each valid address gets its own message, whose subject is MailSubject, a
                    ' space and the invoice number. Disposing the message at End Using also
                    ' releases the attached file.
                    Using mail As New MailMessage(Setting("MailFrom").ToString, Address.Trim, Setting("MailSubject").ToString & " " & TextBoxInvoiceNumber.Text.Trim, Setting("MailBody").ToString)
                        mail.Attachments.Add(New Attachment(FileName))
                        SmtpServer.Send(mail)
                    End Using
                End If
            Next
        Catch ex As Exception
            ' Any failure, from reading the settings to a send, is shown in one message. Mails
            ' sent before the failure stay sent.
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

End Class
