' Customer form handlers that share the SqlText, cmd, da, ds and Conn fields. On close, when
' Checker is 1, the code re-queries customer name/code pairs into the dataset's CUSTOMER table and
' rebinds cbo. On load, it maximizes the form, picks a branch type, loads email settings and hands
' the customer listing query to LoadDataP.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Partial Public Class Customer
    Inherits System.Windows.Forms.Form

    Private Sub Customer_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The refresh runs only when Checker is 1; otherwise closing does nothing here.
        If Checker = 1 Then
            ' The display text joins name and code with a space, so name "Acme" and code "C01"
            ' give "Acme C01".
            SqlText = "select  CUSTOMER_NAME + ' ' + CUSTOMER_CODE as CustomerName, CUSTOMER_CODE from customer"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' Fill appends to an existing table, so the table is cleared first to avoid duplicate
            ' rows.
            If ds.Tables("CUSTOMER") IsNot Nothing Then
                ds.Tables("CUSTOMER").Clear()
            End If
            da.Fill(ds, "CUSTOMER")
            Try
                ' DataSource is unbound before Items.Clear, because items of a bound ComboBox
                ' cannot be changed directly.
                cbo.DataSource = Nothing
                cbo.Items.Clear()
                If ds.Tables("CUSTOMER").Rows.Count > 0 Then
                    PopulateComboV2(cbo, ds.Tables("CUSTOMER"), "CustomerName", "CUSTOMER_CODE")
                End If
            Catch ex As Exception
                ' Only the rebinding is guarded; a failure in the Fill above is not caught here.
                System.Windows.Forms.MessageBox.Show(ex.Message)
            End Try
        End If

    End Sub
    Private Sub Branches_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' Index 1 is the second entry, so the combo must already hold at least two items.
        cboBranchType.SelectedIndex = 1

        LoadEmailSetting()
        ' coalesce turns nulls in the optional columns into empty strings, and the descending
        ' order puts the highest customer codes first.
        SqlText = "SELECT " _
                    & "CUSTOMER_CODE as 'Customer Code', " _
                    & "CUSTOMER_TITLE as 'Title'," _
                    & "CUSTOMER_NAME as 'Name', " _
                    & "CUSTOMER_TYPE as 'Type'," _
                    & "CUSTOMER_ADDRESS_1 as Address1, " _
                    & "CUSTOMER_ADDRESS_2 as Address2, " _
                    & "CUSTOMER_ADDRESS_CITY as City," _
                    & "CUSTOMER_ADDRESS_ZIPCODE as 'Zip Code'," _
                    & "CUSTOMER_ADDRESS_COUNTRY as 'Country'," _
                    & "CUSTOMER_TELEPHONE as Telephone," _
                    & "CUSTOMER_FAX as Fax," _
                    & "CUSTOMER_MOBILE as 'Contact Mobile'," _
                    & "CUSTOMER_EMAIL as Email, " _
                    & "CUSTOMER_WEB as Web, " _
                    & "coalesce(NID,'') as NID, " _
                    & "coalesce(PASSPORT,'') as PASSPORT, " _
                    & "CustomerActive, " _
                    & "coalesce(CustomerShortName,'') as CustomerShortName, " _
                    & "coalesce(InvoiceFormat,'') as InvoiceFormat," _
                    & "coalesce(TermsAndConditions,'') as [TermsAndConditions]," _
                    & "coalesce(TradeTerms,'') as [TradeTerms] " _
                    & "FROM CUSTOMER " _
                    & "ORDER BY CUSTOMER_CODE DESC"
        LoadDataP(SqlText)
        txtCompanyName.Focus()
    End Sub
End Class
