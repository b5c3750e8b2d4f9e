' Lets staff check, save and list airline agency records, with running totals for the guarantee
' and credit amounts. The save handler checks input with NotValidData first and then writes one
' row to Airline_Agency, inserting it when the code is new and updating it otherwise. LoadDataP
' fills the shared dataset table "AGENCY" from a query and copies each row into DataGridView1. The
' amount handlers feed each other: the two totals boxes trigger the credit-limit handler. The
' command, adapter, dataset and connection are form-level fields reused by each method.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class Airline_Agency
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the fields in a fixed order and stops at the first failure, focusing that control so
    ''' the user can correct it; True means invalid and the save must be abandoned.
    ''' </summary>
    Private Function NotValidData() As Boolean
        If Trim(TextBoxCode.Text) = "" Then
            MessageBox.Show("Provide code", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxCode.Focus()
            NotValidData = True
            Exit Function
        End If
        ' The length is taken from the untrimmed text, so spaces count, and a value such as
        ' "123456" is rejected.
        If Len(TextBoxCode.Text) > 5 Then
            MessageBox.Show("Code can not be more than 5 digits", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxCode.Focus()
            NotValidData = True
            Exit Function
        End If
        If Trim(txtCompanyName.Text) = "" Then
            MessageBox.Show("Provide AGENCY name", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            txtCompanyName.Focus()
            NotValidData = True
            Exit Function
        End If
        If Trim(cboBranchType.Text) = "" Then
            MessageBox.Show("Provide AGENCY type", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            cboBranchType.Focus()
            NotValidData = True
            Exit Function
        End If
        NotValidData = False
    End Function

    ''' <summary>
    ''' Runs SqlText through the shared adapter and rebuilds the grid from the result, one grid row
    ''' per table row.
    ''' </summary>
    Private Sub LoadDataP(SqlText As String)
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' Fill adds rows to an existing table, so clearing it first keeps rows from an earlier
        ' load from piling up with the new ones.
        If ds.Tables("AGENCY") IsNot Nothing Then
            ds.Tables("AGENCY").Clear()
        End If
        da.Fill(ds, "AGENCY")
        DataGridView1.Rows.Clear()
        With ds.Tables("AGENCY")
            Dim I As Integer = 0
            For Each ItemRow0 As DataRow In .Rows
                DataGridView1.Rows.Add()
                DataGridView1.Item("SelectAgent", I).Value = False
                DataGridView1.Item("Code", I).Value = ItemRow0("Agency Code")
                DataGridView1.Item("AgencyTitle", I).Value = ItemRow0("Title")
                DataGridView1.Item("AgencyName", I).Value = ItemRow0("Name")
                DataGridView1.Item("AgencyType", I).Value = ItemRow0("Type")
                DataGridView1.Item("AgencyAddress1", I).Value = ItemRow0("Address1")
                DataGridView1.Item("AgencyAddress2", I).Value = ItemRow0("Address2")
                DataGridView1.Item("AgencyAddressCity", I).Value = ItemRow0("City")
                DataGridView1.Item("AgencyAddressZipcode", I).Value = ItemRow0("Zip Code")
                DataGridView1.Item("AgencyAddressCountry", I).Value = ItemRow0("Country")
                DataGridView1.Item("AgencyTelephone", I).Value = ItemRow0("Telephone")
                DataGridView1.Item("AgencyFax", I).Value = ItemRow0("Fax")
                DataGridView1.Item("AgencyMobile", I).Value = ItemRow0("Contact Mobile")
                DataGridView1.Item("AgencyEmail", I).Value = ItemRow0("Email")
                DataGridView1.Item("AgencyWeb", I).Value = ItemRow0("Web")
                DataGridView1.Item("AgencyVATRegNo", I).Value = ItemRow0("Reg No.")
                DataGridView1.Item("AgencyActive", I).Value = ItemRow0("AgencyActive")
                DataGridView1.Item("BillingType", I).Value = ItemRow0("BillingType")
                DataGridView1.Item("Zone", I).Value = ItemRow0("Zone")
                DataGridView1.Item("IATACode", I).Value = ItemRow0("IATACode")
                I = I + 1
            Next
        End With

        ' When the query returns nothing, LoadDataFromGrid is not called and the grid stays empty.
        If ds.Tables("AGENCY").Rows.Count > 0 Then
            LoadDataFromGrid()
        End If
    End Sub

    ''' <summary>
    ''' Saves the agency under the code typed in TextBoxCode: a new code is inserted, an existing one
    ''' updated, as Customer saves its customers. The grid is then reloaded with the saved agency.
    ''' </summary>
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        If NotValidData() Then Exit Sub
        If MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Dim Code As String = Trim(TextBoxCode.Text)
        ' Val takes the leading number from the text and gives 0 for empty text, so "" saves as 0
        ' and "12abc" saves as 12.
        Dim Values As New Dictionary(Of String, Object) From {{"AGENCY_TITLE", txtCompanyTitle.Text}, {"AGENCY_NAME", txtCompanyName.Text}, {"AGENCY_TYPE", cboBranchType.Text}, {"AGENCY_ADDRESS_1", txtAddress.Text}, {"AGENCY_ADDRESS_2", TextBoxAddress2.Text}, {"AGENCY_ADDRESS_CITY", txtCity.Text}, {"AGENCY_ADDRESS_ZIPCODE", txtZipCode.Text}, {"AGENCY_ADDRESS_COUNTRY", cboCountry.Text}, {"AGENCY_TELEPHONE", txtTelephone.Text}, {"AGENCY_FAX", txtFax.Text}, {"AGENCY_MOBILE", txtMobile.Text}, {"AGENCY_EMAIL", txtEmail.Text}, {"AGENCY_WEB", txtWeb.Text}, {"AGENCY_VAT_REG_NO", TextBoxVATRegNo.Text}, {"AgencyActive", CheckBoxActive.Checked}, {"IATACode", TextBoxIATACode.Text}, {"BillingType", ComboBoxBillingType.Text}, {"Zone", TextBoxZone.Text}, {"IATABSPBDLimit", Val(TextBoxIATABSPBDLimit.Text)}, {"TotalBankGuarantee", Val(TextBoxTotalBankGuarantee.Text)}, {"TotalCreditApprove", Val(TextBoxTotalCreditApprove.Text)}, {"InitialAmount", Val(TextBoxInitialAmount.Text)}, {"OpeningAmount", Val(TextBoxOpeningAmount.Text)}, {"TotalCreditLimit", Val(TextBoxTotalCreditLimit.Text)}, {"KeyContactPerson", TextBoxKeyContactPerson.Text}, {"ContactNumber", TextBoxContactNumber.Text}}
        ' Each of the four slots adds seven entries, so 26 fixed entries plus 28 give 54 values,
        ' and the code makes 55 parameters. Controls.Find(...)(0) throws if any named control is
        ' absent.
        For i As Integer = 1 To 4
            Dim Bank As Control() = {Me.Controls.Find("TextBoxBank" & i & "Name", True)(0), Me.Controls.Find("TextBoxBank" & i & "Branch", True)(0), Me.Controls.Find("TextBoxBank" & i & "GuranteeAmount", True)(0), Me.Controls.Find("TextBoxCredit" & i & "Name", True)(0), Me.Controls.Find("TextBoxCredit" & i & "Details", True)(0), Me.Controls.Find("TextBoxCredit" & i & "Amount", True)(0)}
            Values.Add("Bank" & i & "Name", Bank(0).Text) : Values.Add("Bank" & i & "Branch", Bank(1).Text) : Values.Add("Bank" & i & "GuranteeAmount", Val(Bank(2).Text))
            Values.Add("Bank" & i & "GuaranteeExpireDate", CType(Me.Controls.Find("DateTimePickerBank" & i & "GuaranteeExpireDate", True)(0), DateTimePicker).Value.Date)
            Values.Add("Credit" & i & "Name", Bank(3).Text) : Values.Add("Credit" & i & "Details", Bank(4).Text) : Values.Add("Credit" & i & "Amount", Val(Bank(5).Text))
        Next
        ' The INSERT lists AGENCY_CODE last, like the UPDATE's WHERE clause, so one parameter
        ' order serves both statements. Keys and Values of the same unchanged dictionary enumerate
        ' in matching order, so the column list lines up with the values.
        If NoRecordExists("Airline_Agency", "AGENCY_CODE", Code, "", "") Then
            SqlText = "INSERT INTO Airline_Agency (" & String.Join(",", Values.Keys) & ",AGENCY_CODE) VALUES (" & String.Join(",", Values.Keys.Select(Function(k) "?")) & ",?)"
        Else
            SqlText = "UPDATE Airline_Agency SET " & String.Join(",", Values.Keys.Select(Function(k) k & "=?")) & " WHERE AGENCY_CODE=?"
        End If
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        ' OleDb binds "?" by position: the values in key order, then the code.
        For Each v As Object In Values.Values
            cmd.Parameters.AddWithValue("?", v)
        Next
        cmd.Parameters.AddWithValue("?", Code)
        Conn.Open()
        Try
            ' On failure the connection is closed and the method returns before "Saved" is shown,
            ' with the form's fields left as they were.
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show("Saved", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Clearing the box first makes the text really change, so any TextChanged handling of
        ' TextBoxCode runs again even though the code is the same.
        TextBoxCode.Text = ""
        TextBoxCode.Text = Code
    End Sub

    ''' <summary>The totals follow the amounts: guarantees and credits add up, and the credit limit is their sum with the IATA BSP limit.</summary>
    Private Sub TextBoxBankGuranteeAmount_TextChanged(sender As Object, e As EventArgs) Handles TextBoxBank1GuranteeAmount.TextChanged, TextBoxBank2GuranteeAmount.TextChanged, TextBoxBank3GuranteeAmount.TextChanged, TextBoxBank4GuranteeAmount.TextChanged
        ' Example: amounts 100, 50, "" and "x" give 150, because Val reads the empty and
        ' non-numeric text as 0. Writing this total raises TextChanged on
        ' TextBoxTotalBankGuarantee, which recomputes the credit limit.
        TextBoxTotalBankGuarantee.Text = Val(TextBoxBank1GuranteeAmount.Text) + Val(TextBoxBank2GuranteeAmount.Text) + Val(TextBoxBank3GuranteeAmount.Text) + Val(TextBoxBank4GuranteeAmount.Text)
    End Sub

    Private Sub TextBoxCreditAmount_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCredit1Amount.TextChanged, TextBoxCredit2Amount.TextChanged, TextBoxCredit3Amount.TextChanged, TextBoxCredit4Amount.TextChanged
        ' Writing this total likewise raises the credit-limit handler, so the limit follows every
        ' credit amount edit.
        TextBoxTotalCreditApprove.Text = Val(TextBoxCredit1Amount.Text) + Val(TextBoxCredit2Amount.Text) + Val(TextBoxCredit3Amount.Text) + Val(TextBoxCredit4Amount.Text)
    End Sub

    Private Sub TextBoxIATABSPBDLimit_TextChanged(sender As Object, e As EventArgs) Handles TextBoxIATABSPBDLimit.TextChanged, TextBoxTotalBankGuarantee.TextChanged, TextBoxTotalCreditApprove.TextChanged
        ' Example: a BSP limit of 30, a bank total of 150 and a credit total of 20 give 200. The
        ' handler runs on its own input box and on both totals boxes, so the limit is refreshed
        ' whichever one changes.
        TextBoxTotalCreditLimit.Text = Val(TextBoxIATABSPBDLimit.Text) + Val(TextBoxTotalBankGuarantee.Text) + Val(TextBoxTotalCreditApprove.Text)
    End Sub

End Class
