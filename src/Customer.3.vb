Imports System.Data.OleDb

Imports ClassLibraryMicrosoftVisualStudio
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class Customer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when the input is invalid, so callers go ahead only on False. Fields are
    ''' checked in the order name, type, title, address, and only the first empty one is reported
    ''' and focused.
    ''' </summary>
    Private Function NotValidData() As Boolean
        ' Trim makes a value of only spaces count as empty.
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
    ''' SqlText must return every column named below, such as "Customer Code" and "Zip Code", or
    ''' reading that column throws. The command, adapter and dataset are shared fields that each
    ''' call reuses.
    ''' </summary>
    Private Sub LoadDataP(ByVal SqlText As String)
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd

        ' Fill adds rows to a table that already exists, so without this clear, rows from earlier
        ' loads would stay next to the new ones. On the first call the table doesn't exist yet,
        ' and Fill creates it.
        If Not (ds.Tables("CUSTOMER") Is Nothing) Then ds.Tables("CUSTOMER").Clear()
        da.Fill(ds, "CUSTOMER")

        ' The grid must start empty so that j matches the index of the row just added.
        DataGridView1.Rows.Clear()

        With ds.Tables("CUSTOMER")
            Dim j As Integer = 0
            ' With no result rows this loop doesn't run and the grid stays empty.
            For i As Integer = 0 To .Rows.Count - 1
                DataGridView1.Rows.Add()
                ' Values are copied as they are, so a database null reaches the cell as DBNull.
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
        ' When the query returns nothing, the entry fields are blanked so that no earlier
        ' customer's details stay on screen.
        If (ds.Tables("CUSTOMER").Rows.Count > 0) Then
            LoadDataFromGrid()
        Else
            Me.txtCompanyName.Text = ""
            Me.txtCompanyTitle.Text = ""
            Me.TextBoxCompany.Text = ""
            Me.TextBoxDesignation.Text = ""
            ' This removes the earlier image reference but doesn't dispose it.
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
End Class
