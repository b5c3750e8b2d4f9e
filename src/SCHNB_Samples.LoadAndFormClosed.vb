' Sets up and tears down the sample entry form. On load it fills the combos, sets default field
' values, loads tests, and reads barcode settings from the default settings table. On close, when
' Checker is 1, it copies the sample ID into localTextBox.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class SCHNB_Samples
    Inherits System.Windows.Forms.Form

    Private Sub NewPatient_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Checker = 1 Then
            Try
                If Not IsDBNull(TextBoxSampletId.Text) Then localTextBox.Text = TextBoxSampletId.Text.ToString

                Me.Close()

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If

    End Sub

    Private Sub SCHNB_Samples_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PopulateLocalCombos()
        ComboBoxSex.SelectedIndex = 0
        ' Moves the birth date three years back from the picker's current date, with the time of
        ' day dropped.
        DateTimePickerBirthDate.Value = DateAdd(DateInterval.Year, -3, DateTimePickerBirthDate.Value.Date)
        TextBoxID.Focus()
        LoadTests()

        ComboBoxPregnancy.Text = "Full Term"
        ComboBoxSampleCollectionFromType.Text = "Hospital"
        ComboBoxSampleCollectionSource.Text = "Cord"
        ComboBoxSampleStatus.Text = "Accepted"
        ComboBoxSex.Text = "M"

        ' Coalesce gives a height of 50 and an empty 8-bit value for null columns, so the CStr
        ' calls below still get a value.
        SqlText = "SELECT Top 1 [PMSMoneyReceiptDouble],[PMSUserSaleDisplay],[FullAmountMoneyReceipt],coalesce([LISBarcode8Bit],'') as [LISBarcode8Bit],coalesce([BarCodeHeight],50) as [BarCodeHeight], coalesce([PatientAppointmentReportOn],0) as PatientAppointmentReportOn, coalesce([PatientAppointmentReportOnTime],'19:00:00') as PatientAppointmentReportOnTime, coalesce([PatientPrintQuantity],0) as [PatientPrintQuantity],PrintInCompanyPad,AutoIncludeSupportingItemPMSRegistration,ReportDeliveryRoom, PatientPhoneMandatory, PatientReferByMandatory, PatientCareofMandatory, MoneyReceiptMessage, RFDiscountBoth, ReportDeliveryTimeMessage, RFDiscountLimitPercent FROM [DefaultSettingPMS]"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd

        ' Clearing first keeps repeated loads from adding rows to the earlier ones.
        If ds.Tables("DefaultPMS") IsNot Nothing Then
            ds.Tables("DefaultPMS").Clear()
        End If

        da.Fill(ds, "DefaultPMS")
        ' Needs at least one settings row, or Rows(0) throws.
        BarCodeHeight = CStr(ds.Tables("DefaultPMS").Rows(0)("BarCodeHeight"))
        LISBarcode8Bit = CStr(ds.Tables("DefaultPMS").Rows(0)("LISBarcode8Bit"))

    End Sub


End Class
