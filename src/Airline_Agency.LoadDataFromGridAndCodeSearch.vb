' Loads agency records between the grid, the edit controls and the database for the Airline_Agency
' form. Changing the code in TextBoxCode rebuilds the grid query and hands it to LoadDataP. A
' row-header double-click copies that row's code into the box, and a plain double-click empties it
' so every agency is listed again. LoadDataFromGrid copies the current grid row into the edit
' controls, then runs two parameterised queries keyed on TextBoxCode.Text to fill the billing,
' bank, credit and contact fields and the picture. All queries share the form-level SqlText, cmd,
' da, ds and Conn, so each step replaces the previous command and reuses the same named DataSet
' tables.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class Airline_Agency
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the form in two stages: general fields come from the grid's current row, while the
    ''' remaining fields and the image come from fresh database reads for the code in TextBoxCode.
    ''' Both stages must describe the same agency, so TextBoxCode should already hold the current
    ''' row's code before this runs.
    ''' </summary>
    Private Sub LoadDataFromGrid()

        Dim i As Integer
        ' Needs a current row. With none selected, CurrentRow is Nothing and reading its Index
        ' fails before any control is touched.
        i = DataGridView1.CurrentRow.Index
        With DataGridView1

            ' Cell values arrive as Object and are converted implicitly to String, so each named
            ' grid column must exist in the grid's data source.
            txtCompanyTitle.Text = .Item("AgencyTitle", i).Value
            txtCompanyName.Text = .Item("AgencyName", i).Value
            cboBranchType.Text = .Item("AgencyType", i).Value
            txtAddress.Text = .Item("AgencyAddress1", i).Value
            TextBoxAddress2.Text = .Item("AgencyAddress2", i).Value
            txtCity.Text = .Item("AgencyAddressCity", i).Value
            txtZipCode.Text = .Item("AgencyAddressZipcode", i).Value
            cboCountry.Text = .Item("AgencyAddressCountry", i).Value
            txtTelephone.Text = .Item("AgencyTelephone", i).Value
            txtFax.Text = .Item("AgencyFax", i).Value
            txtMobile.Text = .Item("AgencyMobile", i).Value
            txtEmail.Text = .Item("AgencyEmail", i).Value
            txtWeb.Text = .Item("AgencyWeb", i).Value
            TextBoxVATRegNo.Text = .Item("AgencyVATRegNo", i).Value
            ' The grid query turns a null AgencyActive into 1 through coalesce, which converts to
            ' True, so the box is ticked for agencies with no stored flag.
            CheckBoxActive.Checked = .Item("AgencyActive", i).Value
            ' IATACode is coalesced to '' in the grid query, so a missing code shows as an empty
            ' box.
            TextBoxIATACode.Text = .Item("IATACode", i).Value


            ' KeyContactPerson and ContactNumber are coalesced to '' in SQL, so later lines can
            ' assign them without a DBNull check.
            SqlText = "select [BillingType],[Zone],[IATABSPBDLimit],[Bank1Name],[Bank1Branch],[Bank1GuranteeAmount],[Bank1GuaranteeExpireDate],[Bank2Name],[Bank2Branch],[Bank2GuranteeAmount],[Bank2GuaranteeExpireDate],[Bank3Name],[Bank3Branch],[Bank3GuranteeAmount],[Bank3GuaranteeExpireDate],[Bank4Name],[Bank4Branch],[Bank4GuranteeAmount],[Bank4GuaranteeExpireDate],[TotalBankGuarantee],[Credit1Name],[Credit1Details],[Credit1Amount],[Credit2Name],[Credit2Details],[Credit2Amount],[Credit3Name],[Credit3Details],[Credit3Amount],[Credit4Name],[Credit4Details],[Credit4Amount],[TotalCreditApprove],[InitialAmount],[OpeningAmount],[TotalCreditLimit],coalesce([KeyContactPerson],'') as [KeyContactPerson],coalesce([ContactNumber],'') as [ContactNumber] " & _
                   "from Airline_Agency where AGENCY_CODE=?"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            ' OleDb binds parameters by position to the ? markers, so the name is only a label.
            ' The key is taken from TextBoxCode, not from the grid row.
            cmd.Parameters.AddWithValue("@AgencyCode", TextBoxCode.Text)
            da.SelectCommand = cmd
            ' DataAdapter.Fill adds rows to an existing table. Clearing it first keeps Rows(0)
            ' from being a row left over from an earlier agency. On the first call the table is
            ' Nothing, and Fill creates it.
            If ds.Tables("AgencyDetails") IsNot Nothing Then ds.Tables("AgencyDetails").Clear()
            da.Fill(ds, "AgencyDetails")

            ' Only the first returned row is read. With no match, the Else branch blanks the
            ' fields instead.
            If ds.Tables("AgencyDetails").Rows.Count > 0 Then


                ComboBoxBillingType.Text = ds.Tables("AgencyDetails").Rows(0)("BillingType")
                TextBoxZone.Text = ds.Tables("AgencyDetails").Rows(0)("Zone")
                TextBoxIATABSPBDLimit.Text = ds.Tables("AgencyDetails").Rows(0)("IATABSPBDLimit")
                ' Each nullable column goes through IIf, which swaps DBNull for a default. For
                ' example, a null Bank1Name yields "" and a value such as "City Bank" is shown as
                ' is.
                TextBoxBank1Name.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Bank1Name")), "", ds.Tables("AgencyDetails").Rows(0)("Bank1Name"))
                TextBoxBank1Branch.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Bank1Branch")), "", ds.Tables("AgencyDetails").Rows(0)("Bank1Branch"))
                TextBoxBank1GuranteeAmount.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Bank1GuranteeAmount")), "", ds.Tables("AgencyDetails").Rows(0)("Bank1GuranteeAmount"))
                ' A missing expiry date puts the picker at the current date and time, because a
                ' DateTimePicker cannot hold an empty value.
                DateTimePickerBank1GuaranteeExpireDate.Value = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Bank1GuaranteeExpireDate")), Now, ds.Tables("AgencyDetails").Rows(0)("Bank1GuaranteeExpireDate"))
                TextBoxBank2Name.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Bank2Name")), "", ds.Tables("AgencyDetails").Rows(0)("Bank2Name"))
                TextBoxBank2Branch.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Bank2Branch")), "", ds.Tables("AgencyDetails").Rows(0)("Bank2Branch"))
                TextBoxBank2GuranteeAmount.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Bank2GuranteeAmount")), "", ds.Tables("AgencyDetails").Rows(0)("Bank2GuranteeAmount"))
                DateTimePickerBank2GuaranteeExpireDate.Value = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Bank2GuaranteeExpireDate")), Now, ds.Tables("AgencyDetails").Rows(0)("Bank2GuaranteeExpireDate"))
                TextBoxBank3Name.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Bank3Name")), "", ds.Tables("AgencyDetails").Rows(0)("Bank3Name"))
                TextBoxBank3Branch.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Bank3Branch")), "", ds.Tables("AgencyDetails").Rows(0)("Bank3Branch"))
                TextBoxBank3GuranteeAmount.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Bank3GuranteeAmount")), "", ds.Tables("AgencyDetails").Rows(0)("Bank3GuranteeAmount"))
                DateTimePickerBank3GuaranteeExpireDate.Value = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Bank3GuaranteeExpireDate")), Now, ds.Tables("AgencyDetails").Rows(0)("Bank3GuaranteeExpireDate"))
                TextBoxBank4Name.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Bank4Name")), "", ds.Tables("AgencyDetails").Rows(0)("Bank4Name"))
                TextBoxBank4Branch.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Bank4Branch")), "", ds.Tables("AgencyDetails").Rows(0)("Bank4Branch"))
                TextBoxBank4GuranteeAmount.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Bank4GuranteeAmount")), "", ds.Tables("AgencyDetails").Rows(0)("Bank4GuranteeAmount"))
                DateTimePickerBank4GuaranteeExpireDate.Value = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Bank4GuaranteeExpireDate")), Now, ds.Tables("AgencyDetails").Rows(0)("Bank4GuaranteeExpireDate"))
                ' The total is shown as stored. It is not recalculated from the four guarantee
                ' amounts above.
                TextBoxTotalBankGuarantee.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("TotalBankGuarantee")), "", ds.Tables("AgencyDetails").Rows(0)("TotalBankGuarantee"))
                TextBoxCredit1Name.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Credit1Name")), "", ds.Tables("AgencyDetails").Rows(0)("Credit1Name"))
                TextBoxCredit2Name.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Credit2Name")), "", ds.Tables("AgencyDetails").Rows(0)("Credit2Name"))
                TextBoxCredit3Name.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Credit3Name")), "", ds.Tables("AgencyDetails").Rows(0)("Credit3Name"))
                TextBoxCredit4Name.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Credit4Name")), "", ds.Tables("AgencyDetails").Rows(0)("Credit4Name"))
                TextBoxCredit1Details.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Credit1Details")), "", ds.Tables("AgencyDetails").Rows(0)("Credit1Details"))
                TextBoxCredit2Details.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Credit2Details")), "", ds.Tables("AgencyDetails").Rows(0)("Credit2Details"))
                TextBoxCredit3Details.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Credit3Details")), "", ds.Tables("AgencyDetails").Rows(0)("Credit3Details"))
                TextBoxCredit4Details.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Credit4Details")), "", ds.Tables("AgencyDetails").Rows(0)("Credit4Details"))
                TextBoxCredit1Amount.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Credit1Amount")), "", ds.Tables("AgencyDetails").Rows(0)("Credit1Amount"))
                TextBoxCredit2Amount.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Credit2Amount")), "", ds.Tables("AgencyDetails").Rows(0)("Credit2Amount"))
                TextBoxCredit3Amount.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Credit3Amount")), "", ds.Tables("AgencyDetails").Rows(0)("Credit3Amount"))
                TextBoxCredit4Amount.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("Credit4Amount")), "", ds.Tables("AgencyDetails").Rows(0)("Credit4Amount"))
                TextBoxTotalCreditApprove.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("TotalCreditApprove")), "", ds.Tables("AgencyDetails").Rows(0)("TotalCreditApprove"))
                TextBoxInitialAmount.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("InitialAmount")), "", ds.Tables("AgencyDetails").Rows(0)("InitialAmount"))
                TextBoxOpeningAmount.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("OpeningAmount")), "", ds.Tables("AgencyDetails").Rows(0)("OpeningAmount"))
                TextBoxTotalCreditLimit.Text = IIf(IsDBNull(ds.Tables("AgencyDetails").Rows(0)("TotalCreditLimit")), "", ds.Tables("AgencyDetails").Rows(0)("TotalCreditLimit"))
                ' No IsDBNull guard is needed here, because the query already coalesced these two
                ' columns to ''.
                TextBoxKeyContactPerson.Text = ds.Tables("AgencyDetails").Rows(0)("KeyContactPerson")
                TextBoxContactNumber.Text = ds.Tables("AgencyDetails").Rows(0)("ContactNumber")
            Else
                ' With no details row, this branch blanks the details and also the company text
                ' fields copied from the grid above. cboBranchType, cboCountry, TextBoxVATRegNo
                ' and CheckBoxActive keep their grid values.
                ComboBoxBillingType.Text = ""
                TextBoxZone.Text = ""
                TextBoxIATABSPBDLimit.Text = ""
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
                TextBoxKeyContactPerson.Text = ""
                TextBoxContactNumber.Text = ""
                TextBoxIATACode.Text = ""
                TextBoxIATABSPBDLimit.Text = ""
                ' The pickers go back to the current time, matching the default used above for
                ' null expiry dates.
                DateTimePickerBank1GuaranteeExpireDate.Value = Now
                DateTimePickerBank2GuaranteeExpireDate.Value = Now
                DateTimePickerBank3GuaranteeExpireDate.Value = Now
                DateTimePickerBank4GuaranteeExpireDate.Value = Now
            End If

            ' The picture is cleared first, so an agency without an image never shows the previous
            ' agency's picture.
            PictureBoxMember.Image = Nothing
            ' Filtering out null images means any returned row carries image bytes, so the row
            ' count alone decides whether to load a picture.
            SqlText = "select AGENCY_IMAGE from Airline_Agency where AGENCY_CODE=? " & _
               "and AGENCY_IMAGE is not null"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@AgencyCode", TextBoxCode.Text)
            da.SelectCommand = cmd
            ' This is cleared for the same reason as AgencyDetails: Fill appends, and a stale
            ' first row would show another agency's image.
            If ds.Tables("AgencyImage") IsNot Nothing Then ds.Tables("AgencyImage").Clear()
            da.Fill(ds, "AgencyImage")
            If ds.Tables("AgencyImage").Rows.Count > 0 Then
                ' The stored bytes from the first row are passed to ConvertBytesToImage, and its
                ' result becomes the picture box image.
                PictureBoxMember.Image = ConvertBytesToImage(ds.Tables("AgencyImage").Rows(0)("AGENCY_IMAGE"))

            End If

        End With

    End Sub
    ''' <summary>
    ''' Uses the row of the grid's current cell and reads column index 1, the second column, as the
    ''' agency code.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        Dim d As DataGridViewCell = DataGridView1.CurrentCell
        ' A null code is ignored, so the code box and the grid filter stay unchanged.
        If IsDBNull(DataGridView1.Item(1, d.RowIndex).Value) Then Exit Sub
        ' Setting the text raises TextChanged, which reloads the grid filtered to this code. If
        ' the box already holds the same text, no event is raised and nothing reloads.
        TextBoxCode.Text = DataGridView1.Item(1, d.RowIndex).Value
    End Sub

    ''' <summary>
    ''' The save button's text turns red on focus and on mouse hover, and back to black on losing
    ''' focus or when the mouse leaves.
    ''' </summary>
    Private Sub ButtonSave_GotFocus(sender As Object, e As EventArgs) Handles ButtonSave.GotFocus
        ButtonSave.ForeColor = Color.Red
    End Sub

    Private Sub ButtonSave_LostFocus(sender As Object, e As EventArgs) Handles ButtonSave.LostFocus
        ButtonSave.ForeColor = Color.Black
    End Sub

    Private Sub ButtonSave_MouseHover(sender As Object, e As EventArgs) Handles ButtonSave.MouseHover
        ButtonSave.ForeColor = Color.Red
    End Sub

    Private Sub ButtonSave_MouseLeave(sender As Object, e As EventArgs) Handles ButtonSave.MouseLeave
        ButtonSave.ForeColor = Color.Black
    End Sub


    ''' <summary>
    ''' Runs on every edit of the code box, including changes made in code, so each keystroke
    ''' rebuilds the query and calls LoadDataP.
    ''' </summary>
    Private Sub TextBoxCode_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCode.TextChanged

        If TextBoxCode.Text = "" Then
            ' An empty code selects every agency with no WHERE clause. It coalesces IATACode to ''
            ' and AgencyActive to 1 so those grid cells are never null.
            SqlText = "SELECT Agency_CODE as 'Agency Code', Agency_TITLE as 'Title'," & _
                    "Agency_NAME as 'Name', Agency_TYPE as 'Type'," & _
                    "Agency_ADDRESS_1 as Address1, Agency_ADDRESS_2 as Address2, Agency_ADDRESS_CITY as City," & _
                    "Agency_ADDRESS_ZIPCODE as 'Zip Code'," & _
                                    "Agency_ADDRESS_COUNTRY as 'Country'," & _
                                    "Agency_TELEPHONE as Telephone," & _
                                    "Agency_FAX as Fax," & _
                                    "Agency_MOBILE as 'Contact Mobile'," & _
                                    "Agency_EMAIL as Email, " & _
                                    "Agency_WEB as Web, " & _
                                    "Agency_VAT_REG_NO as 'Reg No.',[BillingType],[Zone],[IATABSPBDLimit]," & _
                                    "[Bank1Name],[Bank1Branch],[Bank1GuranteeAmount],[Bank1GuaranteeExpireDate]," & _
                                    "[Bank2Name],[Bank2Branch],[Bank2GuranteeAmount],[Bank2GuaranteeExpireDate]," & _
                                    "[Bank3Name],[Bank3Branch],[Bank3GuranteeAmount],[Bank3GuaranteeExpireDate]," & _
                                    "[Bank4Name],[Bank4Branch],[Bank4GuranteeAmount],[Bank4GuaranteeExpireDate]," & _
                                    "[TotalBankGuarantee], Coalesce(IATACode,'') as IATACode,coalesce([AgencyActive],1) as AgencyActive " & _
                        "FROM Airline_Agency"

        Else
            ' The code is trimmed and each single quote is doubled before being placed in a
            ' Unicode string literal, so " AB'C " becomes N'AB''C'. Matching is exact, so a
            ' partial code returns no rows.
            SqlText = "SELECT Agency_CODE as 'Agency Code', Agency_TITLE as 'Title'," & _
                    "Agency_NAME as 'Name', Agency_TYPE as 'Type'," & _
                    "Agency_ADDRESS_1 as Address1, Agency_ADDRESS_2 as Address2, Agency_ADDRESS_CITY as City," & _
                    "Agency_ADDRESS_ZIPCODE as 'Zip Code'," & _
                                    "Agency_ADDRESS_COUNTRY as 'Country'," & _
                                    "Agency_TELEPHONE as Telephone," & _
                                    "Agency_FAX as Fax," & _
                                    "Agency_MOBILE as 'Contact Mobile'," & _
                                    "Agency_EMAIL as Email, " & _
                                    "Agency_WEB as Web, " & _
                                    "Agency_VAT_REG_NO as 'Reg No.',[BillingType],[Zone],[IATABSPBDLimit]," & _
                                    "[Bank1Name],[Bank1Branch],[Bank1GuranteeAmount],[Bank1GuaranteeExpireDate]," & _
                                    "[Bank2Name],[Bank2Branch],[Bank2GuranteeAmount],[Bank2GuaranteeExpireDate]," & _
                                    "[Bank3Name],[Bank3Branch],[Bank3GuranteeAmount],[Bank3GuaranteeExpireDate]," & _
                                    "[Bank4Name],[Bank4Branch],[Bank4GuranteeAmount],[Bank4GuaranteeExpireDate]," & _
                                    "[TotalBankGuarantee], Coalesce(IATACode,'') as IATACode,coalesce([AgencyActive],1) as AgencyActive " & _
                       "FROM Airline_Agency WHERE Agency_CODE = N'" & Replace(Trim(TextBoxCode.Text), "'", "''") & "'"

        End If

        ' Both branches hand the finished query text to LoadDataP. SqlText stays set to this query
        ' until the next command overwrites it.
        LoadDataP(SqlText)
    End Sub
    ''' <summary>
    ''' Emptying the code box raises TextChanged with "", which reloads the full, unfiltered agency
    ''' list.
    ''' </summary>
    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        TextBoxCode.Text = ""
    End Sub

End Class
