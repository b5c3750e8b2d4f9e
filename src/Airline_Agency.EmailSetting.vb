' When the form loads, it maximizes, loads every agency row through LoadDataP, fills the e-mail
' To, Subject and Message boxes from the stored bank-guarantee expiry template, and sets the From
' date three months back. Both queries share one SqlText, data adapter and DataSet. The agency
' query's text is passed to LoadDataP before LoadEmailSetting overwrites SqlText.
Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class Airline_Agency
    Inherits System.Windows.Forms.Form

    Private Sub Airline_Agency_Load(sender As Object, e As EventArgs) Handles Me.Load

        Me.WindowState = FormWindowState.Maximized

        ' The coalesce calls make a missing AgencyActive count as active (1) and show a missing
        ' IATACode as an empty string instead of null.
        RegisterMicrosoftVisualStudio.SqlText = "SELECT AGENCY_CODE as 'AGENCY Code', AGENCY_TITLE as 'Title',AGENCY_NAME as 'Name', AGENCY_TYPE as 'Type',AGENCY_ADDRESS_1 as Address1, AGENCY_ADDRESS_2 as Address2, AGENCY_ADDRESS_CITY as City,AGENCY_ADDRESS_ZIPCODE as 'Zip Code',AGENCY_ADDRESS_COUNTRY as 'Country',AGENCY_TELEPHONE as Telephone,AGENCY_FAX as Fax,AGENCY_MOBILE as 'Contact Mobile',AGENCY_EMAIL as Email, AGENCY_WEB as Web, AGENCY_VAT_REG_NO as 'Reg No.',[BillingType],[Zone],[IATABSPBDLimit],[Bank1Name],[Bank1Branch],[Bank1GuranteeAmount],[Bank1GuaranteeExpireDate],[Bank2Name],[Bank2Branch],[Bank2GuranteeAmount],[Bank2GuaranteeExpireDate],[Bank3Name],[Bank3Branch],[Bank3GuranteeAmount],[Bank3GuaranteeExpireDate],[Bank4Name],[Bank4Branch],[Bank4GuranteeAmount],[Bank4GuaranteeExpireDate],[TotalBankGuarantee],coalesce([AgencyActive],1) as AgencyActive,Coalesce(IATACode,'') as IATACode  FROM AIRLINE_AGENCY"
        LoadDataP(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.SqlText)

        LoadEmailSetting()

        ' If the target month is shorter than today's day number, DateAdd lands on that month's
        ' last day and keeps the current time of day.
        Me.DateTimePickerFrom.Value = DateAdd(DateInterval.Month, -3, Now())
        Me.txtCompanyTitle.Focus()

    End Sub


    ''' <summary>
    ''' Fills the e-mail boxes from the 'Agency Bank Guarantee Expire' row of EmailCommunication,
    ''' as Customer does for its customers.
    ''' </summary>
    Private Sub LoadEmailSetting()
        Try
            RegisterMicrosoftVisualStudio.SqlText = "SELECT [MailTo],[MailSubject],[MailBody] FROM [EmailCommunication] Where EmailFor='Agency Bank Guarantee Expire'"
            RegisterMicrosoftVisualStudio.da.SelectCommand = New OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
            ' Clearing the table first stops a repeat load from appending duplicate template rows
            ' to the shared DataSet.
            If RegisterMicrosoftVisualStudio.ds.Tables("EmailCommunicationTable") IsNot Nothing Then RegisterMicrosoftVisualStudio.ds.Tables("EmailCommunicationTable").Clear()
            RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "EmailCommunicationTable")
            ' With no matching row, the boxes keep their old text.
            If RegisterMicrosoftVisualStudio.ds.Tables("EmailCommunicationTable").Rows.Count < 1 Then
                MessageBox.Show("Please contact with belnelor for email credential setting.")
                Exit Sub
            End If
            ' If several rows match, only the first is used.
            With RegisterMicrosoftVisualStudio.ds.Tables("EmailCommunicationTable").Rows(0)
                TextBoxEmailTo.Text = .Item("MailTo")
                TextBoxEMailSubject.Text = .Item("MailSubject")
                TextBoxEmailMessage.Text = .Item("MailBody")
            End With
        Catch ex As Exception
            ' Any exception from the query or the field assignments is only shown in a message
            ' box, so the boxes may be left partly filled.
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
        End Try
    End Sub
End Class
