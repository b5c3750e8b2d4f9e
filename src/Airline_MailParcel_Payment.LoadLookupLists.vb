' On load, sets the sale time pickers to cover the whole day, fills lookup tables in the shared
' DataSet through the one shared adapter, binds two of them to combo boxes, then builds the sale
' range strings and sets default selections before calling ShowData.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Data.OleDb
Partial Public Class Airline_MailParcel_Payment
    Inherits System.Windows.Forms.Form

    Private Sub Airline_Payment_Adjustment_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The string of today's short date plus a time is turned back into a date, so it depends
        ' on the current culture parsing that format.
        DateTimePickerSaleTimeFrom.Value = (Now.Date.ToShortDateString & " 00:00:00 AM")
        DateTimePickerSaleTimeTo.Value = (Now.Date.ToShortDateString & " 11:59:59 PM")

        ' The leading '' row gives the list a blank first entry, and UNION also drops duplicate
        ' names.
        SqlText = "select '' as BankName Union select Distinct BankName from bank "
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        ' Clearing first keeps a repeat load from appending the same rows again.
        If ds.Tables("BankList") IsNot Nothing Then ds.Tables("BankList").Clear()
        da.Fill(ds, "BankList")
        PopulateComboV2(ComboBoxBank, ds.Tables("BankList"), "BankName", "BankName")

        ' This table is filled but not bound to a combo box here.
        SqlText = "select '' as AgentName Union select 'bKash' Union select 'Rocket' Union select 'Nogod'"
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        If ds.Tables("FinancialAgentList") IsNot Nothing Then ds.Tables("FinancialAgentList").Clear()
        da.Fill(ds, "FinancialAgentList")

        SqlText = "select '' as OtherPaymentMethod union select 'Bank Card' union select 'Cheque' union select 'MFS'"
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        If ds.Tables("Airline_OtherPaymentMethod") IsNot Nothing Then ds.Tables("Airline_OtherPaymentMethod").Clear()
        da.Fill(ds, "Airline_OtherPaymentMethod")
        PopulateComboV2(ComboBoxOtherPaymentMethod, ds.Tables("Airline_OtherPaymentMethod"), "OtherPaymentMethod", "OtherPaymentMethod")

        ' Must follow the time defaults above, so the range runs from midnight on the From date to
        ' 11:59:59 PM on the To date.
        saleDateFrom = DateTimePickerSaleDateFrom.Value.Date.ToShortDateString & " " & DateTimePickerSaleTimeFrom.Value.ToLongTimeString
        saleDateTo = DateTimePickerSaleDateTo.Value.Date.ToShortDateString & " " & DateTimePickerSaleTimeTo.Value.ToLongTimeString

        ComboboxCurrency.Text = "BDT"
        ComboBoxParcelSenderType.Text = "Corporate"
        ' ShowData runs last, after the range strings and defaults are in place.
        ShowData()

        WindowState = FormWindowState.Maximized
    End Sub

End Class
