' Validation, loading, saving and filtering for the Customer form, all driven by the code in
' TextBoxCode. Its change handler builds a SELECT and calls LoadDataP, which fills the shared data
' set table "CUSTOMER" through the shared adapter and copies it into DataGridView1. Saving first
' passes NotValidData, then builds one column-to-value dictionary that feeds both the INSERT and
' the UPDATE, and finally sets TextBoxCode to reload. A grid cell click picks the column that the
' search box filters. The amount boxes chain their change events so the totals recompute.
Imports System.Data.OleDb

Imports ClassLibraryMicrosoftVisualStudio
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class Customer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks name, type, title and address in that order, after Trim, so a box holding only spaces
    ''' counts as blank. The first blank one gets a message and the focus, and the function returns
    ''' True, so only one error shows per call; False means all four are filled.
    ''' </summary>
    Private Function NotValidData() As Boolean
        If Trim(txtCompanyName.Text) = "" Then
            MessageBox.Show("Provide customer name", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            txtCompanyName.Focus()
            Return True
        ElseIf Trim(cboBranchType.Text) = "" Then
            MessageBox.Show("Provide customer type", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            cboBranchType.Focus()
            Return True
        ElseIf Trim(txtCompanyTitle.Text) = "" Then
            MessageBox.Show("Provide title", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            txtCompanyTitle.Focus()
            Return True
        ElseIf Trim(txtAddress.Text) = "" Then
            MessageBox.Show("Provide address", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            txtAddress.Focus()
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Binds a parameter only when Code is non-empty, so SqlText must contain no "?" in that case.
    ''' Uses the shared cmd, da, ds and Conn.
    ''' </summary>
    Private Sub LoadDataP(ByVal SqlText As String, Optional ByVal Code As String = "")
        cmd = New OleDbCommand(SqlText, Conn)
        If Code <> "" Then cmd.Parameters.AddWithValue("?", Code)
        da.SelectCommand = cmd

        ' Without clearing, Fill would add the new rows to those already held in the table.
        If Not (ds.Tables("CUSTOMER") Is Nothing) Then ds.Tables("CUSTOMER").Clear()
        da.Fill(ds, "CUSTOMER")

        ' Rows are added by hand rather than bound, so old rows must be removed first.
        DataGridView1.Rows.Clear()

        With ds.Tables("CUSTOMER")
            ' j advances with i, so table row i fills grid row i.
            Dim j As Integer = 0
            For i As Integer = 0 To .Rows.Count - 1
                DataGridView1.Rows.Add()
                ' Grid columns use database column names, while the table columns carry the
                ' aliases from the SELECT in TextBoxCode_TextChanged.
                DataGridView1.Item("CUSTOMER_CODE", j).Value = .Rows(i).Item("Customer Code")
                DataGridView1.Item("CUSTOMER_TITLE", j).Value = .Rows(i).Item("Title")
                DataGridView1.Item("CUSTOMER_NAME", j).Value = .Rows(i).Item("Name")
                DataGridView1.Item("CustomerShortName", j).Value = .Rows(i).Item("CustomerShortName")
                DataGridView1.Item("CUSTOMER_TYPE", j).Value = .Rows(i).Item("Type")
                DataGridView1.Item("CUSTOMER_ADDRESS_1", j).Value = .Rows(i).Item("Address1")
                DataGridView1.Item("CUSTOMER_ADDRESS_2", j).Value = .Rows(i).Item("Address2")
                DataGridView1.Item("CUSTOMER_ADDRESS_CITY", j).Value = .Rows(i).Item("City")
                DataGridView1.Item("CUSTOMER_ADDRESS_ZIPCODE", j).Value = .Rows(i).Item("Zip Code")
                DataGridView1.Item("CUSTOMER_ADDRESS_COUNTRY", j).Value = .Rows(i).Item("Country")
                DataGridView1.Item("CUSTOMER_TELEPHONE", j).Value = .Rows(i).Item("Telephone")
                DataGridView1.Item("CUSTOMER_FAX", j).Value = .Rows(i).Item("Fax")
                DataGridView1.Item("CUSTOMER_MOBILE", j).Value = .Rows(i).Item("Contact Mobile")
                DataGridView1.Item("CUSTOMER_EMAIL", j).Value = .Rows(i).Item("Email")
                DataGridView1.Item("CUSTOMER_WEB", j).Value = .Rows(i).Item("Web")
                DataGridView1.Item("NID", j).Value = .Rows(i).Item("NID")
                DataGridView1.Item("PASSPORT", j).Value = .Rows(i).Item("PASSPORT")
                DataGridView1.Item("CustomerActive", j).Value = .Rows(i).Item("CustomerActive")
                DataGridView1.Item("InvoiceFormat", j).Value = .Rows(i).Item("InvoiceFormat")


                j = j + 1
            Next i
        End With
        ' When nothing matches, such as a typed code that no customer has, the detail boxes are
        ' blanked instead.
        If (ds.Tables("CUSTOMER").Rows.Count > 0) Then
            LoadDataFromGrid()
        Else
            Me.txtCompanyName.Text = ""
            Me.txtCompanyTitle.Text = ""
            Me.TextBoxCompany.Text = ""
            Me.TextBoxDesignation.Text = ""
            Me.PictureBoxMember.Image = Nothing
            Me.txtAddress.Text = ""
            Me.TextBoxAddress2.Text = ""
            Me.TextBoxNID.Text = ""
            Me.TextBoxPassport.Text = ""
            Me.txtTelephone.Text = ""
            Me.txtMobile.Text = ""
            Me.txtFax.Text = ""
            Me.txtWeb.Text = ""
            Me.txtEmail.Text = ""
            Me.TextBoxContactPerson.Text = ""
            Me.TextBoxContactPersonAddress.Text = ""
            Me.TextBoxCompany.Text = ""
            Me.TextBoxDesignation.Text = ""

            Me.CheckBoxIsDefault.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Saves the customer: a new one (empty code) takes the next numeric code, as
    ''' SalesLotWise.InsertNewCustomer counts them; an existing one is updated. The grid is then
    ''' reloaded with the saved customer through TextBoxCode.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Validation comes before the confirmation prompt, so the user is asked only about
        ' complete data.
        If NotValidData() Then Exit Sub
        If MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' An empty code after Trim means a new customer; any other code updates that one.
        Dim Code As String = Trim(TextBoxCode.Text)
        ' Keys are CUSTOMER column names. Keys and Values enumerate in the same order, which the
        ' SQL text and the parameter loop rely on. Amounts pass through Val, so "12abc" saves as
        ' 12 and "abc" as 0.
        Dim Values As New Dictionary(Of String, Object) From {{"CUSTOMER_TITLE", txtCompanyTitle.Text}, {"CUSTOMER_NAME", txtCompanyName.Text}, {"CUSTOMER_TYPE", cboBranchType.Text}, {"CUSTOMER_ADDRESS_1", txtAddress.Text}, {"CUSTOMER_ADDRESS_2", TextBoxAddress2.Text}, {"CUSTOMER_ADDRESS_CITY", txtCity.Text}, {"CUSTOMER_ADDRESS_ZIPCODE", txtZipCode.Text}, {"CUSTOMER_ADDRESS_COUNTRY", cboCountry.Text}, {"CUSTOMER_TELEPHONE", txtTelephone.Text}, {"CUSTOMER_FAX", txtFax.Text}, {"CUSTOMER_MOBILE", txtMobile.Text}, {"CUSTOMER_EMAIL", txtEmail.Text}, {"CUSTOMER_WEB", txtWeb.Text}, {"NID", TextBoxNID.Text}, {"PASSPORT", TextBoxPassport.Text}, {"CustomerActive", CheckBoxCustomerActive.Checked}, {"CustomerShortName", TextBoxShortName.Text}, {"InvoiceFormat", ComboBoxInvoiceFormat.Text}, {"TermsAndConditions", TextBoxTermsAndConditions.Text}, {"TradeTerms", TextBoxTradeTerms.Text}, {"IsDefault", CheckBoxIsDefault.Checked}, {"BirthDate", DateTimePickerBirthDate.Value.Date}, {"Company", TextBoxCompany.Text}, {"Designation", TextBoxDesignation.Text}, {"Customer_Address_Union", TextBoxAddressUnion.Text}, {"Customer_Address_Subdistrict", TextBoxAddressSubDistrict.Text}, {"CUSTOMER_ADDRESS_DIVISION", TextBoxDivision.Text}, {"ContactPerson", TextBoxContactPerson.Text}, {"ContactPersonAddress", TextBoxContactPersonAddress.Text}, {"TotalBankGuarantee", Val(TextBoxTotalBankGuarantee.Text)}, {"TotalCreditApprove", Val(TextBoxTotalCreditApprove.Text)}, {"InitialAmount", Val(TextBoxInitialAmount.Text)}, {"OpeningAmount", Val(TextBoxOpeningAmount.Text)}, {"GeneralLimit", Val(TextBoxGeneralLimit.Text)}, {"TotalCreditLimit", Val(TextBoxTotalCreditLimit.Text)}}
        ' Each of the four slots adds seven keys, for example Bank2Name through Credit2Amount when
        ' i is 2, giving 28 in all. Controls.Find searches child containers, and (0) needs each
        ' named control to exist.
        For i As Integer = 1 To 4
            Dim Bank As Control() = {Me.Controls.Find("TextBoxBank" & i & "Name", True)(0), Me.Controls.Find("TextBoxBank" & i & "Branch", True)(0), Me.Controls.Find("TextBoxBank" & i & "GuranteeAmount", True)(0), Me.Controls.Find("TextBoxCredit" & i & "Name", True)(0), Me.Controls.Find("TextBoxCredit" & i & "Details", True)(0), Me.Controls.Find("TextBoxCredit" & i & "Amount", True)(0)}
            Values.Add("Bank" & i & "Name", Bank(0).Text) : Values.Add("Bank" & i & "Branch", Bank(1).Text) : Values.Add("Bank" & i & "GuranteeAmount", Val(Bank(2).Text))
            Values.Add("Bank" & i & "GuaranteeExpireDate", CType(Me.Controls.Find("DateTimePickerBank" & i & "GuaranteeExpireDate", True)(0), DateTimePicker).Value.Date)
            Values.Add("Credit" & i & "Name", Bank(3).Text) : Values.Add("Credit" & i & "Details", Bank(4).Text) : Values.Add("Credit" & i & "Amount", Val(Bank(5).Text))
        Next
        If Code = "" Then
            ' Reads the greatest existing code as a number, after the database function is applied
            ' to it.
            Code = GetSingleData("CUSTOMER", "CUSTOMER_CODE", "Select max(cast(dbo.RemoveNonNumericChar(CUSTOMER_CODE) as numeric(18,0))) as CUSTOMER_CODE from CUSTOMER")
            ' With no customers the result is empty and numbering starts from 100, so the first
            ' code is "101". A maximum of 250 gives "251".
            Code = CStr(Val(If(Code = "", "100", Code)) + 1)
            ' One "?" per key, then a last one for CUSTOMER_CODE, matching the parameters added
            ' below.
            SqlText = "INSERT INTO CUSTOMER (" & String.Join(",", Values.Keys) & ",CUSTOMER_CODE) VALUES (" & String.Join(",", Values.Keys.Select(Function(k) "?")) & ",?)"
        Else
            ' The final "?" is the WHERE code, so both statements end with the code and share one
            ' binding loop.
            SqlText = "UPDATE CUSTOMER SET " & String.Join(",", Values.Keys.Select(Function(k) k & "=?")) & " WHERE CUSTOMER_CODE=?"
        End If
        cmd = New OleDbCommand(SqlText, Conn)
        ' OleDb binds "?" by position: the values in key order, then the code.
        For Each v As Object In Values.Values
            cmd.Parameters.AddWithValue("?", v)
        Next
        cmd.Parameters.AddWithValue("?", Code)
        ' The connection is open only around the execute. On an error the message is shown, the
        ' connection closed and the reload skipped.
        Conn.Open()
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show("Saved", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Setting the same text would raise no TextChanged, so after an update the box is emptied
        ' first, listing all customers, then set to reload just the saved one.
        If TextBoxCode.Text = Code Then TextBoxCode.Text = ""
        TextBoxCode.Text = Code
    End Sub

    ''' <summary>An empty code lists every customer; a code lists that customer only.</summary>
    Private Sub TextBoxCode_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCode.TextChanged
        ' An empty code binds no parameter and lists all customers by code, highest first.
        ' Otherwise "?" takes the trimmed code. coalesce turns nulls in those columns into empty
        ' text.
        LoadDataP("SELECT CUSTOMER_CODE as 'Customer Code', CUSTOMER_TITLE as 'Title', CUSTOMER_NAME as 'Name', CUSTOMER_TYPE as 'Type', CUSTOMER_ADDRESS_1 as Address1, CUSTOMER_ADDRESS_2 as Address2, CUSTOMER_ADDRESS_CITY as City, CUSTOMER_ADDRESS_ZIPCODE as 'Zip Code', CUSTOMER_ADDRESS_COUNTRY as 'Country', CUSTOMER_TELEPHONE as Telephone, CUSTOMER_FAX as Fax, CUSTOMER_MOBILE as 'Contact Mobile', CUSTOMER_EMAIL as Email, CUSTOMER_WEB as Web, coalesce(NID,'') as NID, coalesce(PASSPORT,'') as PASSPORT, CustomerActive, coalesce(CustomerShortName,'') as CustomerShortName, coalesce(InvoiceFormat,'') as InvoiceFormat FROM CUSTOMER" & If(Trim(TextBoxCode.Text) = "", " ORDER BY CUSTOMER_CODE DESC", " WHERE CUSTOMER_CODE = ?"), Trim(TextBoxCode.Text))
    End Sub

    ''' <summary>Shows only the grid rows whose search column (chosen by clicking a cell) holds the typed text.</summary>
    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' Builds a Like pattern; upper-casing both sides makes the match ignore case. "[" becomes
        ' "[[]" so a typed bracket matches itself. Typing "ab" gives "*AB*", which matches "Cab".
        SearchValue = "*" & TextBoxSearchValue.Text.ToUpper.Replace("[", "[[]") & "*"
        For Each r As DataGridViewRow In DataGridView1.Rows
            ' col is the column index stored by DataGridView1_CellClick. The new row is skipped.
            If Not r.IsNewRow Then r.Visible = r.Cells(col).Value.ToString.ToUpper Like SearchValue
        Next
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Header clicks come with RowIndex -1 and row-header clicks with ColumnIndex -1; neither
        ' changes the search column.
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Exit Sub
        GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(e.ColumnIndex).HeaderText
        col = e.ColumnIndex
    End Sub

    ''' <summary>The totals follow the amounts: guarantees and credits add up, and the credit limit is their sum with the general limit.</summary>
    Private Sub TextBoxBankGuranteeAmount_TextChanged(sender As Object, e As EventArgs) Handles TextBoxBank1GuranteeAmount.TextChanged, TextBoxBank2GuranteeAmount.TextChanged, TextBoxBank3GuranteeAmount.TextChanged, TextBoxBank4GuranteeAmount.TextChanged
        ' A blank box counts as 0: amounts 1000, 500, blank and 250 give 1750.
        TextBoxTotalBankGuarantee.Text = Val(TextBoxBank1GuranteeAmount.Text) + Val(TextBoxBank2GuranteeAmount.Text) + Val(TextBoxBank3GuranteeAmount.Text) + Val(TextBoxBank4GuranteeAmount.Text)
    End Sub

    Private Sub TextBoxCreditAmount_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCredit1Amount.TextChanged, TextBoxCredit2Amount.TextChanged, TextBoxCredit3Amount.TextChanged, TextBoxCredit4Amount.TextChanged
        TextBoxTotalCreditApprove.Text = Val(TextBoxCredit1Amount.Text) + Val(TextBoxCredit2Amount.Text) + Val(TextBoxCredit3Amount.Text) + Val(TextBoxCredit4Amount.Text)
    End Sub

    ''' <summary>
    ''' Also handles the two total boxes, so an edit in any bank or credit amount reaches
    ''' TotalCreditLimit through their TextChanged. Guarantees 1750, credits 300 and general limit
    ''' 1000 give 3050.
    ''' </summary>
    Private Sub TextBoxGeneralLimit_TextChanged(sender As Object, e As EventArgs) Handles TextBoxGeneralLimit.TextChanged, TextBoxTotalBankGuarantee.TextChanged, TextBoxTotalCreditApprove.TextChanged
        TextBoxTotalCreditLimit.Text = Val(TextBoxTotalBankGuarantee.Text) + Val(TextBoxTotalCreditApprove.Text) + Val(TextBoxGeneralLimit.Text)
    End Sub
End Class
