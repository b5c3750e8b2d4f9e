' When the form loads, it maximizes itself and reads the first settings row into a shared dataset
' to set the double-receipt, IPD auto-print and company-pad checkboxes. It enables the return
' button only for users whose module-access text contains IPDPaymentReturn, fills both
' payment-type combos from the active options, and lists payments for the chosen date range. The
' shared SqlText, cmd, da and ds fields are reused for each query.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class PMS_AccommodationPayment
    Inherits System.Windows.Forms.Form

    Private Sub AccommodationPayment_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        WindowState = FormWindowState.Maximized

        SqlText = "SELECT Top 1 [PMSMoneyReceiptDouble],[PMSUserSaleDisplay],[FullAmountMoneyReceipt],coalesce([LISBarcode8Bit],'') as [LISBarcode8Bit],coalesce([BarCodeHeight],50) as [BarCodeHeight], coalesce([PatientAppointmentReportOn],0) as PatientAppointmentReportOn, coalesce([PatientAppointmentReportOnTime],'19:00:00') as PatientAppointmentReportOnTime, coalesce([PatientPrintQuantity],0) as [PatientPrintQuantity],PrintInCompanyPad,AutoIncludeSupportingItemPMSRegistration,ReportDeliveryRoom, PatientPhoneMandatory, PatientReferByMandatory, PatientCareofMandatory, MoneyReceiptMessage, RFDiscountBoth, ReportDeliveryTimeMessage, RFDiscountLimitPercent, coalesce(AutoPrintIPDPayment,0) as AutoPrintIPDPayment FROM [DefaultSettingPMS]"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' Fill appends to an existing table, so clearing first stops rows from an earlier load
        ' from piling up.
        If ds.Tables("DefaultPMS") IsNot Nothing Then ds.Tables("DefaultPMS").Clear()
        da.Fill(ds, "DefaultPMS")
        ' Rows(0) requires DefaultSettingPMS to return at least one row; an empty result throws
        ' here.
        CheckBoxDoubleReceipt.Checked = ds.Tables("DefaultPMS").Rows(0).Item("PMSMoneyReceiptDouble")
        ' The query's coalesce turns a null AutoPrintIPDPayment into 0, so the box comes out
        ' unchecked.
        CheckBoxAutoPrintIPDPayment.Checked = ds.Tables("DefaultPMS").Rows(0).Item("AutoPrintIPDPayment")

        ' IndexOf gives -1 when IPDPaymentReturn is absent, which disables the button. Quotes in
        ' UserName are doubled to fit the SQL literal.
        ButtonReturnPayment.Enabled = IIf(GetSingleData("DBUsers", "USER_MODULE_ACCESS", "Select USER_MODULE_ACCESS From DBUSers Where USER_NAME='" & Replace(UserName, "'", "''") & "'").IndexOf("IPDPaymentReturn") = -1, False, True)


        CheckBoxPad.Checked = ds.Tables("DefaultPMS").Rows(0).Item("PrintInCompanyPad")


        SqlText = "select PaymentType from PatientPaymentOption Where IsActive=1"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("PaymentType") IsNot Nothing Then ds.Tables("PaymentType").Clear()
        da.Fill(ds, "PaymentType")
        PopulateCombo(ComboBoxPaymentType, ds, "PaymentType", "PaymentType")
        ComboBoxPaymentType.Text = "Cash"


        SqlText = "select PaymentType from PatientPaymentOption Where IsActive=1"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' The same query fills a separate table, so each combo is populated from its own table.
        If ds.Tables("ReturnPaymentType") IsNot Nothing Then ds.Tables("ReturnPaymentType").Clear()
        da.Fill(ds, "ReturnPaymentType")
        PopulateCombo(ComboBoxReturnPaymentType, ds, "ReturnPaymentType", "PaymentType")
        ComboBoxReturnPaymentType.Text = "Cash"

        ' Appending 23:59:59.999 to the To date extends the range to the end of that day.
        ShowPaymentRecords(DTPPaymentDateFrom.Value.Date, CDate(DTPPaymentDateTo.Value.Date & " 23:59:59.999"))
        GroupBoxSearch.Text = "Search by - " & DataGridView3.Columns(0).HeaderText

    End Sub

End Class
