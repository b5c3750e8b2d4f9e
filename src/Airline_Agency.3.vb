Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class Airline_Agency
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when the form is not ready to save. Checks run in order and stop at the first
    ''' failure, so only one message is shown and focus moves to that field.
    ''' </summary>
    Private Function NotValidData() As Boolean
        If Trim(TextBoxCode.Text) = "" Then
            MessageBox.Show("Provide code", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxCode.Focus()
            NotValidData = True
            Exit Function
        End If
        ' Length is measured on the untrimmed text, so spaces count. For example, " ABCDE" is 6
        ' characters and is rejected, while the empty-code check above trims.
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
    ''' SqlText must return columns named exactly as read below ("Agency Code", "Zip Code", "Reg
    ''' No." and so on). A missing column throws when the first row is copied.
    ''' </summary>
    Private Sub LoadDataP(SqlText As String)
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' Without this, Fill would add the new rows alongside those from the previous load.
        If ds.Tables("AGENCY") IsNot Nothing Then
            ds.Tables("AGENCY").Clear()
        End If
        da.Fill(ds, "AGENCY")
        DataGridView1.Rows.Clear()
        With ds.Tables("AGENCY")
            Dim I As Integer = 0
            For Each ItemRow0 As DataRow In .Rows
                DataGridView1.Rows.Add()
                ' Every reload clears all ticks, so any earlier selection is lost.
                DataGridView1.Item("SelectAgent", I).Value = False
                ' Database nulls are copied as DBNull into the cells.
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

        ' When the query returns no rows, the grid is left empty and LoadDataFromGrid is not
        ' called.
        If ds.Tables("AGENCY").Rows.Count > 0 Then
            LoadDataFromGrid()
        End If
    End Sub

End Class
