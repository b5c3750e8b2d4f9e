' Copies the customer selected in DataGridView1 into the form's edit controls. The basic contact
' fields come straight from the grid's current row. Credit, bank-guarantee, terms, photo, QR and
' extra address data come from two OleDb queries on the customer table. Each query reuses the
' form-level SqlText, cmd, da and ds and fills its own named table in ds. Both queries look up
' TextBoxCode.Text rather than a grid cell, so the caller must put the selected customer's code
' there before calling, or the grid fields and queried fields will describe different customers.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports i00BindingList
Imports System.Data.SqlClient
Imports System.ComponentModel.Design
Imports System.Net.Mail

Partial Public Class Customer
    Inherits Form

    ''' <summary>
    ''' Needs a current row in DataGridView1, because CurrentRow.Index is read without a check. It
    ''' runs the grid copy first, then the credit query, then the image query, so later steps can
    ''' overwrite earlier ones.
    ''' </summary>
    Private Sub LoadDataFromGrid()
        Dim RowIndex As Integer
        RowIndex = DataGridView1.CurrentRow.Index
        With DataGridView1
            ' These cells have no DBNull test, unlike the credit fields further down. Each named
            ' column must therefore exist in the grid and hold a value that converts implicitly to
            ' String, or to Boolean for CustomerActive.
            txtCompanyTitle.Text = .Rows(RowIndex).Cells("CUSTOMER_TITLE").Value
            txtCompanyName.Text = .Rows(RowIndex).Cells("CUSTOMER_NAME").Value
            TextBoxShortName.Text = .Rows(RowIndex).Cells("CustomerShortName").Value
            cboBranchType.Text = .Rows(RowIndex).Cells("CUSTOMER_TYPE").Value
            txtAddress.Text = .Rows(RowIndex).Cells("CUSTOMER_ADDRESS_1").Value
            TextBoxAddress2.Text = .Rows(RowIndex).Cells("CUSTOMER_ADDRESS_2").Value
            txtCity.Text = .Rows(RowIndex).Cells("CUSTOMER_ADDRESS_CITY").Value
            txtZipCode.Text = .Rows(RowIndex).Cells("CUSTOMER_ADDRESS_ZIPCODE").Value
            cboCountry.Text = .Rows(RowIndex).Cells("CUSTOMER_ADDRESS_COUNTRY").Value
            txtTelephone.Text = .Rows(RowIndex).Cells("CUSTOMER_TELEPHONE").Value
            txtFax.Text = .Rows(RowIndex).Cells("CUSTOMER_FAX").Value
            txtMobile.Text = .Rows(RowIndex).Cells("CUSTOMER_MOBILE").Value
            txtEmail.Text = .Rows(RowIndex).Cells("CUSTOMER_EMAIL").Value
            txtWeb.Text = .Rows(RowIndex).Cells("CUSTOMER_WEB").Value
            TextBoxNID.Text = .Rows(RowIndex).Cells("NID").Value
            TextBoxPassport.Text = .Rows(RowIndex).Cells("PASSPORT").Value
            CheckBoxCustomerActive.Checked = .Rows(RowIndex).Cells("CustomerActive").Value
            ComboBoxInvoiceFormat.Text = .Rows(RowIndex).Cells("InvoiceFormat").Value

            'Load Credit Facility detail

            SqlText = "select [Bank1Name],[Bank1Branch],[Bank1GuranteeAmount],[Bank1GuaranteeExpireDate],[Bank2Name],[Bank2Branch],[Bank2GuranteeAmount],[Bank2GuaranteeExpireDate],[Bank3Name],[Bank3Branch],[Bank3GuranteeAmount],[Bank3GuaranteeExpireDate],[Bank4Name],[Bank4Branch],[Bank4GuranteeAmount],[Bank4GuaranteeExpireDate],[TotalBankGuarantee],[Credit1Name],[Credit1Details],[Credit1Amount],[Credit2Name],[Credit2Details],[Credit2Amount],[Credit3Name],[Credit3Details],[Credit3Amount],[Credit4Name],[Credit4Details],[Credit4Amount],[TotalCreditApprove],[InitialAmount],[OpeningAmount],[TotalCreditLimit],[GeneralLimit],coalesce(IsDefault,0) as IsDefault,coalesce(TermsAndConditions,'') as [TermsAndConditions],coalesce(TradeTerms,'') as [TradeTerms] from Customer where Customer_CODE=?"
            ' OleDb ignores parameter names and binds "?" markers by position. The single
            ' AddWithValue must match the single marker in the WHERE clause.
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", TextBoxCode.Text)

            da.SelectCommand = cmd
            ' Clearing before Fill stops rows from the previously loaded customer from staying in
            ' the table. Without it, Rows(0) below could still be the old customer.
            If ds.Tables("CustomerDetails") IsNot Nothing Then ds.Tables("CustomerDetails").Clear()
            da.Fill(ds, "CustomerDetails")

            ' Zero rows means no customer row has this code. In that case the Else branch blanks
            ' the form instead of reading Rows(0).
            If ds.Tables("CustomerDetails").Rows.Count > 0 Then
                ' IsDefault, TermsAndConditions and TradeTerms are coalesced in the SQL, so they
                ' never come back as DBNull and can be assigned directly.
                CheckBoxIsDefault.Checked = ds.Tables("CustomerDetails").Rows(0).Item("IsDefault")
                ' The bank columns and TotalBankGuarantee/GeneralLimit are not coalesced or tested
                ' for DBNull. They are assigned as returned, so a stored NULL here would not
                ' convert to Text.
                TextBoxBank1Name.Text = ds.Tables("CustomerDetails").Rows(0).Item("Bank1Name")
                TextBoxBank1Branch.Text = ds.Tables("CustomerDetails").Rows(0).Item("Bank1Branch")
                TextBoxBank1GuranteeAmount.Text = ds.Tables("CustomerDetails").Rows(0).Item("Bank1GuranteeAmount")
                ' The stored expiry date goes straight into the picker. It must be a real date
                ' inside the picker's MinDate to MaxDate range.
                DateTimePickerBank1GuaranteeExpireDate.Value = ds.Tables("CustomerDetails").Rows(0).Item("Bank1GuaranteeExpireDate")

                TextBoxBank2Name.Text = ds.Tables("CustomerDetails").Rows(0).Item("Bank2Name")
                TextBoxBank2Branch.Text = ds.Tables("CustomerDetails").Rows(0).Item("Bank2Branch")
                TextBoxBank2GuranteeAmount.Text = ds.Tables("CustomerDetails").Rows(0).Item("Bank2GuranteeAmount")
                DateTimePickerBank2GuaranteeExpireDate.Value = ds.Tables("CustomerDetails").Rows(0).Item("Bank2GuaranteeExpireDate")

                TextBoxBank3Name.Text = ds.Tables("CustomerDetails").Rows(0).Item("Bank3Name")
                TextBoxBank3Branch.Text = ds.Tables("CustomerDetails").Rows(0).Item("Bank3Branch")
                TextBoxBank3GuranteeAmount.Text = ds.Tables("CustomerDetails").Rows(0).Item("Bank3GuranteeAmount")
                DateTimePickerBank3GuaranteeExpireDate.Value = ds.Tables("CustomerDetails").Rows(0).Item("Bank3GuaranteeExpireDate")

                TextBoxBank4Name.Text = ds.Tables("CustomerDetails").Rows(0).Item("Bank4Name")
                TextBoxBank4Branch.Text = ds.Tables("CustomerDetails").Rows(0).Item("Bank4Branch")
                TextBoxBank4GuranteeAmount.Text = ds.Tables("CustomerDetails").Rows(0).Item("Bank4GuranteeAmount")
                DateTimePickerBank4GuaranteeExpireDate.Value = ds.Tables("CustomerDetails").Rows(0).Item("Bank4GuaranteeExpireDate")

                TextBoxTotalBankGuarantee.Text = ds.Tables("CustomerDetails").Rows(0).Item("TotalBankGuarantee")
                TextBoxGeneralLimit.Text = ds.Tables("CustomerDetails").Rows(0).Item("GeneralLimit")

                TextBoxTermsAndConditions.Text = ds.Tables("CustomerDetails").Rows(0).Item("TermsAndConditions")
                TextBoxTradeTerms.Text = ds.Tables("CustomerDetails").Rows(0).Item("TradeTerms")

                ' IIf evaluates both arguments, but reading a DBNull item does not throw. For a
                ' NULL Credit1Name the result is "". Otherwise the stored value becomes the Text
                ' through implicit conversion.
                TextBoxCredit1Name.Text = IIf(IsDBNull(ds.Tables("CustomerDetails").Rows(0).Item("Credit1Name")), "", ds.Tables("CustomerDetails").Rows(0).Item("Credit1Name"))
                TextBoxCredit2Name.Text = IIf(IsDBNull(ds.Tables("CustomerDetails").Rows(0).Item("Credit2Name")), "", ds.Tables("CustomerDetails").Rows(0).Item("Credit2Name"))
                TextBoxCredit3Name.Text = IIf(IsDBNull(ds.Tables("CustomerDetails").Rows(0).Item("Credit3Name")), "", ds.Tables("CustomerDetails").Rows(0).Item("Credit3Name"))
                TextBoxCredit4Name.Text = IIf(IsDBNull(ds.Tables("CustomerDetails").Rows(0).Item("Credit4Name")), "", ds.Tables("CustomerDetails").Rows(0).Item("Credit4Name"))

                TextBoxCredit1Details.Text = IIf(IsDBNull(ds.Tables("CustomerDetails").Rows(0).Item("Credit1Details")), "", ds.Tables("CustomerDetails").Rows(0).Item("Credit1Details"))
                TextBoxCredit2Details.Text = IIf(IsDBNull(ds.Tables("CustomerDetails").Rows(0).Item("Credit2Details")), "", ds.Tables("CustomerDetails").Rows(0).Item("Credit2Details"))
                TextBoxCredit3Details.Text = IIf(IsDBNull(ds.Tables("CustomerDetails").Rows(0).Item("Credit3Details")), "", ds.Tables("CustomerDetails").Rows(0).Item("Credit3Details"))
                TextBoxCredit4Details.Text = IIf(IsDBNull(ds.Tables("CustomerDetails").Rows(0).Item("Credit4Details")), "", ds.Tables("CustomerDetails").Rows(0).Item("Credit4Details"))

                ' Amounts are shown as text with no formatting. A stored 1500 appears as "1500",
                ' and NULL appears as an empty box.
                TextBoxCredit1Amount.Text = IIf(IsDBNull(ds.Tables("CustomerDetails").Rows(0).Item("Credit1Amount")), "", ds.Tables("CustomerDetails").Rows(0).Item("Credit1Amount"))
                TextBoxCredit2Amount.Text = IIf(IsDBNull(ds.Tables("CustomerDetails").Rows(0).Item("Credit2Amount")), "", ds.Tables("CustomerDetails").Rows(0).Item("Credit2Amount"))
                TextBoxCredit3Amount.Text = IIf(IsDBNull(ds.Tables("CustomerDetails").Rows(0).Item("Credit3Amount")), "", ds.Tables("CustomerDetails").Rows(0).Item("Credit3Amount"))
                TextBoxCredit4Amount.Text = IIf(IsDBNull(ds.Tables("CustomerDetails").Rows(0).Item("Credit4Amount")), "", ds.Tables("CustomerDetails").Rows(0).Item("Credit4Amount"))

                ' The totals and limits use the same NULL-to-empty rule as the per-credit fields.
                TextBoxTotalCreditApprove.Text = IIf(IsDBNull(ds.Tables("CustomerDetails").Rows(0).Item("TotalCreditApprove")), "", ds.Tables("CustomerDetails").Rows(0).Item("TotalCreditApprove"))
                TextBoxInitialAmount.Text = IIf(IsDBNull(ds.Tables("CustomerDetails").Rows(0).Item("InitialAmount")), "", ds.Tables("CustomerDetails").Rows(0).Item("InitialAmount"))
                TextBoxOpeningAmount.Text = IIf(IsDBNull(ds.Tables("CustomerDetails").Rows(0).Item("OpeningAmount")), "", ds.Tables("CustomerDetails").Rows(0).Item("OpeningAmount"))
                TextBoxTotalCreditLimit.Text = IIf(IsDBNull(ds.Tables("CustomerDetails").Rows(0).Item("TotalCreditLimit")), "", ds.Tables("CustomerDetails").Rows(0).Item("TotalCreditLimit"))


            Else
                ' This runs when no customer row matched TextBoxCode.Text. Every credit and bank
                ' field is reset so values from the previously shown customer do not remain.
                TextBoxBank1Name.Text = ""
                TextBoxBank1Branch.Text = ""
                TextBoxBank1GuranteeAmount.Text = ""
                TextBoxBank2Name.Text = ""
                TextBoxBank2Branch.Text = ""
                TextBoxBank2GuranteeAmount.Text = ""
                TextBoxBank3Name.Text = ""
                TextBoxBank3Branch.Text = ""
                TextBoxBank3GuranteeAmount.Text = ""
                TextBoxBank4Name.Text = ""
                TextBoxBank4Branch.Text = ""
                TextBoxBank4GuranteeAmount.Text = ""
                TextBoxTotalBankGuarantee.Text = ""
                TextBoxGeneralLimit.Text = ""
                TextBoxCredit1Name.Text = ""
                TextBoxCredit2Name.Text = ""
                TextBoxCredit3Name.Text = ""
                TextBoxCredit4Name.Text = ""
                TextBoxCredit1Details.Text = ""
                TextBoxCredit2Details.Text = ""
                TextBoxCredit3Details.Text = ""
                TextBoxCredit4Details.Text = ""
                TextBoxCredit1Amount.Text = ""
                TextBoxCredit2Amount.Text = ""
                TextBoxCredit3Amount.Text = ""
                TextBoxCredit4Amount.Text = ""
                TextBoxTotalCreditApprove.Text = ""
                TextBoxInitialAmount.Text = ""
                TextBoxOpeningAmount.Text = ""
                TextBoxTotalCreditLimit.Text = ""

                ' This branch also blanks the company, address and phone fields that were just
                ' copied from the grid. It leaves short name, branch type, country, NID, passport,
                ' active flag and invoice format as the grid set them.
                txtCompanyName.Text = ""
                txtCompanyTitle.Text = ""
                txtAddress.Text = ""
                TextBoxAddress2.Text = ""
                txtCity.Text = ""
                txtZipCode.Text = ""
                txtTelephone.Text = ""
                txtMobile.Text = ""
                txtFax.Text = ""
                txtWeb.Text = ""
                txtEmail.Text = ""
                ' The pickers need a date, so they fall back to the current date and time rather
                ' than being empty.
                DateTimePickerBank1GuaranteeExpireDate.Value = Now
                DateTimePickerBank2GuaranteeExpireDate.Value = Now
                DateTimePickerBank3GuaranteeExpireDate.Value = Now
                DateTimePickerBank4GuaranteeExpireDate.Value = Now
                CheckBoxIsDefault.Checked = False
                TextBoxTermsAndConditions.Text = ""
                TextBoxTradeTerms.Text = ""

            End If

            ' Both pictures are cleared before the query. A customer with no stored photo or QR
            ' image then shows nothing instead of the previous customer's images.
            PictureBoxMember.Image = Nothing
            PictureBoxQR.Image = Nothing
            ' All the text columns are coalesced to '' so they can be assigned directly.
            ' CUSTOMER_IMAGE, QR_Image and BirthDate can still be NULL and are tested individually
            ' below.
            SqlText = "select CUSTOMER_IMAGE, coalesce(Company,'') as Company, coalesce(Designation,'') as Designation, coalesce(Customer_Address_Union,'') as Customer_Address_Union, coalesce(Customer_Address_Subdistrict,'') as Customer_Address_Subdistrict, QR_Image, BirthDate, coalesce(CUSTOMER_ADDRESS_DIVISION,'') as CUSTOMER_ADDRESS_DIVISION, coalesce(ContactPerson,'') as ContactPerson, coalesce(ContactPersonAddress,'') as ContactPersonAddress from CUSTOMER where CUSTOMER_CODE=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", TextBoxCode.Text)

            da.SelectCommand = cmd
            ' This clear serves the same purpose as the one for CustomerDetails: without it,
            ' Rows(0) could belong to an earlier load.
            If ds.Tables("CustomerImage") IsNot Nothing Then ds.Tables("CustomerImage").Clear()
            da.Fill(ds, "CustomerImage")

            ' If no row matches, the company, designation, union, subdistrict, division and
            ' contact-person boxes keep whatever they showed before.
            If ds.Tables("CustomerImage").Rows.Count > 0 Then
                ' The photo is decoded from the stored bytes only when the column is not NULL.
                If Not IsDBNull(ds.Tables("CustomerImage").Rows(0).Item("CUSTOMER_IMAGE")) Then
                    PictureBoxMember.Image = ConvertBytesToImage(ds.Tables("CustomerImage").Rows(0).Item("CUSTOMER_IMAGE"))
                End If
                TextBoxCompany.Text = ds.Tables("CustomerImage").Rows(0).Item("Company")
                TextBoxDesignation.Text = ds.Tables("CustomerImage").Rows(0).Item("Designation")
                TextBoxAddressUnion.Text = ds.Tables("CustomerImage").Rows(0).Item("Customer_Address_Union")
                TextBoxAddressSubDistrict.Text = ds.Tables("CustomerImage").Rows(0).Item("Customer_Address_Subdistrict")
                If Not IsDBNull(ds.Tables("CustomerImage").Rows(0).Item("QR_Image")) Then
                    PictureBoxQR.Image = ConvertBytesToImage(ds.Tables("CustomerImage").Rows(0).Item("QR_Image"))
                End If
                ' A NULL BirthDate leaves the picker at its earlier value. The picker is not reset
                ' to Now here the way the guarantee dates are in the Else branch.
                If Not IsDBNull(ds.Tables("CustomerImage").Rows(0).Item("BirthDate")) Then
                    DateTimePickerBirthDate.Value = ds.Tables("CustomerImage").Rows(0).Item("BirthDate")
                End If
                ' The division and contact fields are read last. Since they are coalesced, a
                ' customer without them shows empty boxes rather than failing.
                TextBoxDivision.Text = ds.Tables("CustomerImage").Rows(0).Item("CUSTOMER_ADDRESS_DIVISION")
                TextBoxContactPerson.Text = ds.Tables("CustomerImage").Rows(0).Item("ContactPerson")
                TextBoxContactPersonAddress.Text = ds.Tables("CustomerImage").Rows(0).Item("ContactPersonAddress")
            End If
        End With
    End Sub

End Class
