' Adds report and email-settings behaviour to the Customer form. Each report method sets SqlText,
' runs it through the shared command, adapter and data set fields, and fills the "AgentLedger"
' table, clearing it before and after each fill. It then binds that table to a Crystal report file
' under ResourcePath and shows the report maximized in a new Report window under the same MDI
' parent. LoadEmailSetting fills the email text boxes from stored settings, and a grid row-header
' click copies the selected customer code into TextBoxCode.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Windows.Forms
Imports System.Data.OleDb
Partial Public Class Customer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the saved mail settings for guarantee-expiry notices. If no row matches, a message is
    ''' shown and the text boxes keep their old values. If several rows match, only the first is
    ''' used.
    ''' </summary>
    Private Sub LoadEmailSetting()


        Try


            SqlText = "SELECT [EmailFor],[NetworkCredentialUserName],[NetworkCredentialPassword],[SMTPHost],[MailFrom],[MailTo],[MailSubject],[MailBody] FROM [EmailCommunication] Where EmailFor='Customer Bank Guarantee Expire'"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            ' Fill appends to an existing table, so clearing it first keeps rows from an earlier
            ' call from being mixed in.
            If ds.Tables("EmailCommunicationTable") IsNot Nothing Then ds.Tables("EmailCommunicationTable").Clear()
            da.Fill(ds, "EmailCommunicationTable")

            If ds.Tables("EmailCommunicationTable").Rows.Count < 1 Then
                MessageBox.Show("Please contact with belnelor for email credential setting.")
                Exit Sub
            End If

            ' A DBNull in any of these three columns raises an exception, and the Catch shows it
            ' as a message box.
            TextBoxEmailTo.Text = ds.Tables("EmailCommunicationTable").Rows(0).Item("MailTo")
            TextBoxEMailSubject.Text = ds.Tables("EmailCommunicationTable").Rows(0).Item("MailSubject")
            TextBoxEmailMessage.Text = ds.Tables("EmailCommunicationTable").Rows(0).Item("MailBody")


        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)

        End Try

    End Sub

    Private Sub ButtonCreditLimitExpire_Click(sender As Object, e As EventArgs) Handles ButtonCreditLimitExpire.Click
        CustomerBankGuaranteeExpireReport()
    End Sub

    Public Sub CustomerBankGuaranteeExpireReport()
        ' One SELECT per guarantee slot, joined by UNION, so each customer yields up to four rows
        ' and a slot is listed only when its amount is above zero. Result column names come from
        ' the first SELECT, so the later aliases have no effect. UNION also drops identical rows.
        ' DaysRemain counts days from today to expiry: a date ten days ahead gives 10, and one
        ' five days past gives -5. The ORDER BY puts the earliest expiries first.
        SqlText = "select " &
                  "'Customer' as PType, " &
                  "Customer_Code as Code, " &
                  "Customer_Name as Name, " &
                  "CUSTOMER_ADDRESS_DIVISION as Zone, " &
                  "TotalCreditLimit, " &
                  "Bank1GuranteeAmount as ExpiredAmount, " &
                  "'Bank Guarantee 1, ' + Bank1Name + ', ' + Bank1Branch as ExpireDetails, " &
                  "Bank1GuaranteeExpireDate as GuaranteeExpireDate, " &
                  "DATEDIFF(day,getdate(),Bank1GuaranteeExpireDate) as DaysRemain " &
                  "from Customer Where Bank1GuranteeAmount>0 " &
                  "Union " &
                  "select 'Customer' as PType," &
                  "Customer_Code as Agency_Code, " &
                  "Customer_Name as AGENCY_NAME, " &
                  "CUSTOMER_ADDRESS_DIVISION as Zone, " &
                  "TotalCreditLimit, " &
                  "Bank2GuranteeAmount, " &
                  "'Bank Guarantee 2, ' + Bank2Name + ', ' + Bank2Branch as ExpireDetails, " &
                  "Bank2GuaranteeExpireDate, " &
                  "DATEDIFF(day,getdate(),Bank2GuaranteeExpireDate) " &
                  "from Customer Where Bank2GuranteeAmount>0 " &
                  "UNION " &
                  "select 'Customer' as PType, " &
                  "Customer_Code as Agency_Code, " &
                  "Customer_Name as AGENCY_NAME, " &
                  "CUSTOMER_ADDRESS_DIVISION as Zone, " &
                  "TotalCreditLimit, " &
                  "Bank3GuranteeAmount, " &
                  "'Bank Guarantee 3, ' + Bank3Name + ', ' + Bank3Branch as ExpireDetails, " &
                  "Bank3GuaranteeExpireDate, " &
                  "DATEDIFF(day,getdate(),Bank3GuaranteeExpireDate) " &
                  "from Customer Where Bank3GuranteeAmount>0 " &
                  "UNION " &
                  "select 'Customer' as PType, Customer_Code as Agency_Code, Customer_Name as AGENCY_NAME, CUSTOMER_ADDRESS_DIVISION as Zone, TotalCreditLimit, Bank4GuranteeAmount, 'Bank Guarantee 4, ' + Bank4Name + ', ' + Bank4Branch as ExpireDetails, Bank4GuaranteeExpireDate, DATEDIFF(day,getdate(),Bank4GuaranteeExpireDate) " &
                  "from Customer Where Bank4GuranteeAmount>0 order by GuaranteeExpireDate"

        Me.Cursor = Cursors.WaitCursor

        Try
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            ' Switches off constraint checking so the fill is not rejected by constraints the
            ' shared data set may carry.
            ds.EnforceConstraints = False

            If ds.Tables("AgentLedger") IsNot Nothing Then ds.Tables("AgentLedger").Clear()
            da.Fill(ds, "AgentLedger")

            Dim rptDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument
            rptDoc = New CrystalDecisions.CrystalReports.Engine.ReportDocument

            rptDoc.Load(ResourcePath & "\Reports\CrystalReportCustomerBankGuaranteeExpire.rpt")
            rptDoc.SetDataSource(ds.Tables("AgentLedger"))
            ' Both date parameters get today's date, so the report is a snapshot as of the day it
            ' runs.
            rptDoc.SetParameterValue("DateFrom", Now.Date)
            rptDoc.SetParameterValue("DateTo", Now.Date)
            rptDoc.SetParameterValue("Company", companyTitle)
            rptDoc.SetParameterValue("UserName", UserName)

            Dim frm As New Report
            frm.CrystalReportViewer1.ReportSource = rptDoc
            frm.WindowState = FormWindowState.Maximized
            frm.MdiParent = Me.MdiParent
            frm.Show()

            ds.Tables("AgentLedger").Clear()

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

        ' Sits after the Try block, so the cursor is restored whether or not the report failed.
        Me.Cursor = Cursors.Default


    End Sub

    Private Sub ButtonCustomerLedger_Click(sender As Object, e As EventArgs) Handles ButtonCustomerLedger.Click

        ' Runs only when the grid has rows and the MDI parent's title, up to the first hyphen and
        ' trimmed, equals "Airline Management". For example, "Airline Management - Main"
        ' qualifies. The CUSTOMER_NAME of the current row is passed as the id, and " 23:59:59.000"
        ' is appended to the end date so the whole last day is included.
        If DataGridView1.Rows.Count <> 0 And Me.MdiParent.Text.Split("-")(0).Trim = "Airline Management" Then
            AirlineCustomerLedger(DataGridView1().Item("CUSTOMER_NAME", DataGridView1.CurrentRow.Index).Value, DateTimePickerFrom.Value.Date, CDate(DateTimePickerTo.Value.Date & " 23:59:59.000"))
        End If

    End Sub

    ''' <summary>
    ''' OleDb binds the ? placeholders by position, not by name, so the three parameters must be
    ''' added in this order. A Nothing id is sent as an empty string. Both dates are sent as text in
    ''' the current culture's format.
    ''' </summary>
    Public Sub AirlineCustomerLedger(id As String, DateFrom As Date, DateTo As Date)
        SqlText = "exec Airline_spAgencyLedger ?, ?, ?, 'Customer'"

        Me.Cursor = Cursors.WaitCursor

        Try
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@id", If(id, String.Empty))
            cmd.Parameters.AddWithValue("@DateFrom", CStr(DateFrom))
            cmd.Parameters.AddWithValue("@DateTo", CStr(DateTo))
            da.SelectCommand = cmd

            ds.EnforceConstraints = False

            If ds.Tables("AgentLedger") IsNot Nothing Then ds.Tables("AgentLedger").Clear()
            da.Fill(ds, "AgentLedger")

            Dim rptDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument
            rptDoc = New CrystalDecisions.CrystalReports.Engine.ReportDocument

            rptDoc.Load(ResourcePath & "\Reports\CrystalReport_Airline_CustomerLedger.rpt")
            rptDoc.SetDataSource(ds.Tables("AgentLedger"))
            rptDoc.SetParameterValue("DateFrom", DateFrom)
            rptDoc.SetParameterValue("DateTo", DateTo)
            rptDoc.SetParameterValue("Company", companyTitle)
            rptDoc.SetParameterValue("UserName", UserName)

            Dim frm As New Report
            frm.CrystalReportViewer1.ReportSource = rptDoc
            frm.WindowState = FormWindowState.Maximized
            frm.MdiParent = Me.MdiParent
            frm.Show()

            ds.Tables("AgentLedger").Clear()

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

        Me.Cursor = Cursors.Default


    End Sub
    Private Sub DataGridView1_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick
        Dim cell As DataGridViewCell
        cell = DataGridView1.CurrentCell
        ' Uses the grid's current cell rather than the clicked row from the event args, and leaves
        ' TextBoxCode unchanged when that row's code is DBNull.
        If IsDBNull(DataGridView1().Item("CUSTOMER_CODE", cell.RowIndex).Value) Then Exit Sub
        TextBoxCode.Text = DataGridView1().Item("CUSTOMER_CODE", cell.RowIndex).Value
    End Sub
End Class
