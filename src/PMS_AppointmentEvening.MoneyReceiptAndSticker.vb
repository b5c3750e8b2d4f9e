' Prints money receipts and patient stickers for the evening appointment form and handles its
' other buttons and selection boxes. For a receipt, a stored procedure fills the shared
' PateintRegistrationReport table and a barcode image is written into every row. One of three
' report objects is then chosen by CheckBoxPOSPrint and DoubleReceipt, and it is printed, shown,
' or both. Stickers are drawn from eRtbReport through PrintDocument events: BeginPrint resets
' checkPrint and each PrintPage moves it forward. Handlers share and overwrite SqlText, cmd,
' datasetLocal, SupportingParent and ReferredBy, so each sets these up before using them.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_AppointmentEvening
    Inherits Form

    ''' <summary>
    ''' rType goes to the stored procedure and, for the before/after edit titles, also picks the
    ''' window position. PrintCopies is passed unchanged to ReportByRegularPrinter. Any failure in
    ''' the first part shows a message and stops before a report is touched.
    ''' </summary>
    Private Sub PrintMoneyReceiptLocal(ByRef frm As Form, ByVal TrackNumber As String, ByVal rType As Integer, ByVal Title As String, ByVal IsDuplicateReport As Boolean, ByVal RoomNumber As String, ByVal DoubleReceipt As Boolean, ByVal PadPrint As Boolean, ByVal HideReferBy As Boolean, ByVal bPrintMoneyReceipt As Boolean, ByVal ShowReport As Boolean, ByVal ShowReportDeliveryTime As Boolean, Optional ByVal PrintCopies As Integer = 0)
        Cursor = Cursors.WaitCursor
        Try
            SqlText = "exec spPatientRegistrationReport ?, ?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@TrackNumber", TrackNumber)
            cmd.Parameters.AddWithValue("@rType", rType)
            da.SelectCommand = cmd
            ' Turning constraints off keeps the fill from throwing when returned rows break keys
            ' or constraints defined on the table.
            datasetLocal.EnforceConstraints = False
            ' Emptying the table first stops rows from an earlier track number from staying next
            ' to the new ones.
            If datasetLocal.Tables("PateintRegistrationReport") IsNot Nothing Then
                datasetLocal.Tables("PateintRegistrationReport").Clear()
            End If
            da.Fill(datasetLocal, "PateintRegistrationReport")
            PictureBoxTrackNumberBarcode.Image = Nothing
            ' The barcode is drawn into the picture box, and ConvertImagetoBytes reads it back
            ' from there, so these two calls must stay in this order.
            DrawBarCode(TrackNumber, PictureBoxTrackNumberBarcode, 1, 18)
            Dim ImgBytes() As Byte = ConvertImagetoBytes(PictureBoxTrackNumberBarcode.Image)

            ' Every row gets the same byte array, so the barcode is available on each row the
            ' report shows. If the procedure returns no rows, the loop does nothing.
            For c As Integer = 0 To datasetLocal.Tables("PateintRegistrationReport").Rows.Count - 1
                datasetLocal.Tables("PateintRegistrationReport").Rows(c)("TrackNumberBarCode") = ImgBytes
            Next
        Catch ex As OleDbException
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message, "Print Money Receipt First Part")
            Exit Sub
        End Try

        Try
            ' The POS check box comes first, and DoubleReceipt only matters when it is off. All
            ' three branches set the same eight parameters, so a new report parameter has to be
            ' added to each branch.
            If CheckBoxPOSPrint.Checked Then
                oRptPOS.SetDataSource(datasetLocal.Tables("PateintRegistrationReport"))
                oRptPOS.SetParameterValue("RoomNumber", RoomNumber)
                oRptPOS.SetParameterValue("Pad", PadPrint)
                oRptPOS.SetParameterValue("SuppressReferBy", HideReferBy)
                oRptPOS.SetParameterValue("ReportDeliveryRoom", ReportDeliveryRoom)
                ' The delivery-time message is read again from DefaultSettingPMS on every call,
                ' not cached.
                oRptPOS.SetParameterValue("ReportDeliveryTimeMessage", GetSingleData("DefaultSettingPMS", "ReportDeliveryTimeMessage", "Select top 1 ReportDeliveryTimeMessage from DefaultSettingPMS"))
                oRptPOS.SetParameterValue("UserName", UserName)
                oRptPOS.SetParameterValue("Duplicate", IsDuplicateReport)
                oRptPOS.SetParameterValue("ShowReportDeliveryTime", ShowReportDeliveryTime)

                ' Printing and viewing are separate. A receipt can be previewed without printing,
                ' printed without previewing, or both.
                If bPrintMoneyReceipt Then
                    ReportByRegularPrinter(oRptPOS, PrintCopies)
                End If
            Else
                If DoubleReceipt Then
                    oRptDBL.SetDataSource(datasetLocal.Tables("PateintRegistrationReport"))
                    oRptDBL.SetParameterValue("RoomNumber", RoomNumber)
                    oRptDBL.SetParameterValue("Pad", PadPrint)
                    oRptDBL.SetParameterValue("SuppressReferBy", HideReferBy)
                    oRptDBL.SetParameterValue("ReportDeliveryRoom", ReportDeliveryRoom)
                    oRptDBL.SetParameterValue("ReportDeliveryTimeMessage", GetSingleData("DefaultSettingPMS", "ReportDeliveryTimeMessage", "Select top 1 ReportDeliveryTimeMessage from DefaultSettingPMS"))
                    oRptDBL.SetParameterValue("UserName", UserName)
                    oRptDBL.SetParameterValue("Duplicate", IsDuplicateReport)
                    oRptDBL.SetParameterValue("ShowReportDeliveryTime", ShowReportDeliveryTime)

                    If bPrintMoneyReceipt Then
                        ReportByRegularPrinter(oRptDBL, PrintCopies)
                    End If
                Else
                    oRpt.SetDataSource(datasetLocal.Tables("PateintRegistrationReport"))
                    oRpt.SetParameterValue("RoomNumber", RoomNumber)
                    oRpt.SetParameterValue("Pad", PadPrint)
                    oRpt.SetParameterValue("SuppressReferBy", HideReferBy)
                    oRpt.SetParameterValue("ReportDeliveryRoom", ReportDeliveryRoom)
                    oRpt.SetParameterValue("ReportDeliveryTimeMessage", GetSingleData("DefaultSettingPMS", "ReportDeliveryTimeMessage", "Select top 1 ReportDeliveryTimeMessage from DefaultSettingPMS"))
                    oRpt.SetParameterValue("UserName", UserName)
                    oRpt.SetParameterValue("Duplicate", IsDuplicateReport)
                    oRpt.SetParameterValue("ShowReportDeliveryTime", ShowReportDeliveryTime)

                    If bPrintMoneyReceipt Then
                        ReportByRegularPrinter(oRpt, PrintCopies)
                    End If
                End If
            End If

            ' The viewer must get the same report object that was filled above, so these
            ' conditions repeat the branch tests and must stay in step with them.
            If ShowReport Then
                Dim f As New Report

                If CheckBoxPOSPrint.Checked Then
                    f.CrystalReportViewer1.ReportSource = oRptPOS
                Else
                    If DoubleReceipt Then
                        f.CrystalReportViewer1.ReportSource = oRptDBL
                    Else
                        f.CrystalReportViewer1.ReportSource = oRpt
                    End If
                End If

                f.CrystalReportViewer1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None

                f.Text = Title
                ' The two edit titles open full-height windows side by side for comparison. rType
                ' 1 sits at the left edge, and rType 0 is offset by its own width: a form 800 wide
                ' goes to (800, 0). Any other title, such as "Money Receipt", opens maximized
                ' inside the MDI parent.
                If Title = "Money Recipt - Before Edit" Or Title = "Money Recipt - After Edit" Then
                    f.Height = Screen.PrimaryScreen.WorkingArea.Height
                    f.StartPosition = FormStartPosition.Manual
                    If rType = 1 Then
                        f.Location = New Point(0, 0)
                    End If
                    If rType = 0 Then
                        f.Location = New Point(f.Width, 0)
                    End If

                Else
                    f.WindowState = FormWindowState.Maximized
                    f.MdiParent = MdiParent
                End If
                f.Show()
            End If
            ' The table is emptied after the report has been handed its data source.
            datasetLocal.Tables("PateintRegistrationReport").Clear()
        Catch ex As Exception
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message, mazedatech)
        End Try
        ' The cursor is reset here on the normal path; each catch block resets it before showing
        ' its message.
        Cursor = Cursors.Default
    End Sub
    Private Sub DataGridView2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
        ' The row is selected first so the clicked line is highlighted even when the method exits
        ' early.
        DataGridView2.CurrentRow.Selected = True

        ' The list is cleared before the Jobtype test, so clicking a row that is not a "Test"
        ' leaves it empty.
        ListBoxTestDescription.Items.Clear()
        If DataGridView2.Item("Jobtype", e.RowIndex).Value <> "Test" Then
            Exit Sub
        End If
        Dim drr As DataRow() = datasetLocal.Tables("ServicePreparationDescription").Select("ServiceCode = '" & DataGridView2.Item("ServiceCode", e.RowIndex).Value & "'")

        For i As Integer = 0 To drr.Length - 1
            ' Descriptions are numbered from 1. Two matching rows give "1. …" and "2. …".
            ListBoxTestDescription.Items.Add((i + 1) & ". " & drr(i)("PreparationDescription"))
        Next

    End Sub

    Private Sub ButtonService_Click(sender As Object, e As EventArgs) Handles ButtonService.Click
        ' The comparison is an exact string match. Only a UserType equal to "Noraml User" is
        ' blocked from opening service setup.
        If UserType = "Noraml User" Then
            Exit Sub
        End If
        Dim f As New PMS_ServiceSetup
        f.Show()
    End Sub

    Private Sub ButtonRemoveJob_Click(sender As Object, e As EventArgs) Handles ButtonRemoveJob.Click
        ' Both guards are needed: the grid can have no current row at all.
        If DataGridView2.CurrentRow Is Nothing Then Exit Sub
        Dim selectedRow As Integer = DataGridView2.CurrentRow.Index
        If selectedRow = -1 Then Exit Sub
        ' SupportingParent takes the removed row's ServiceCode before the row is deleted, because
        ' the value can't be read once the row is gone.
        SupportingParent = DataGridView2.Item("ServiceCode", selectedRow).Value
        DataGridView2.Rows.Remove(DataGridView2.Rows(selectedRow))
    End Sub

    Private Sub ButtonDuePayment_Click(sender As Object, e As EventArgs) Handles ButtonDuePayment.Click
        Dim f As New PatientRegistration
        f.MdiParent = MdiParent
        ' The registration form opens with the current track number already filled in.
        f.TextBoxTrackNumber.Text = TextBoxTrackNumber.Text
        f.Show()
    End Sub

    Private Sub ButtonReports_Click(sender As Object, e As EventArgs)
        Dim f As New FilterPatientManagement
        f.MdiParent = MdiParent
        f.Show()
    End Sub


    Private Sub ButtonMoneyReceipt_Click(sender As Object, e As EventArgs) Handles ButtonMoneyReceipt.Click
        ' A receipt from this button is always requested with rType 0 and marked as a duplicate.
        ' Val turns non-numeric copy text into 0, and CInt rounds, so "2.6" becomes 3.
        PrintMoneyReceiptLocal(Me, TextBoxTrackNumber.Text, 0, "Money Receipt", True, TextBoxRoomNumber.Text, CheckBoxDoubleReceipt.Checked, CheckBoxPad.Checked, CheckBoxHideReferby.Checked, CheckBoxMoneyReceiptPrint.Checked, CheckBoxShowReport.Checked, CheckBoxReportDelivery.Checked, CInt(Val(ComboBoxCopies.Text)))
    End Sub

    Private Sub ButtonAddService_Click(sender As Object, e As EventArgs) Handles ButtonAddService.Click
        Dim f As New PMS_EditAppointment

        f.MdiParent = MdiParent
        f.Text = "Add Service"
        ' getInitialValues runs before TextBoxLastTrackNumber is set.
        f.getInitialValues()
        f.TextBoxLastTrackNumber.Text = TextBoxTrackNumber.Text
        f.Show()

    End Sub

    Private Sub ButtonSticker_Click(sender As Object, e As EventArgs) Handles ButtonSticker.Click
        Dim printDialog1 As PrintDialog

        'Instantiate a PrintDocument object
        Dim pdLabel As New Printing.PrintDocument

        'Initialize the Print Dialog box
        printDialog1 = New PrintDialog
        'Hook the PrintPage event, the event is raised for each page to be printed
        AddHandler pdLabel.PrintPage, AddressOf PrintDocument1_PrintPage
        AddHandler pdLabel.BeginPrint, AddressOf PrintDocument1_BeginPrint
        ' eRtbReport is filled with the patient's demography and registration text before any
        ' preview or print, because the PrintPage handler reads from it.
        FormPrintDocument.PatientDemographyAndRegistrationForm(eRtbReport, TextBoxTrackNumber.Text)

        ' Preview and print each run the document from the start. Each raises BeginPrint, which
        ' resets checkPrint, so checking both boxes gives a full preview and a full printout.
        If CheckBoxShowReport.Checked Then
            Try
                printDialog1.Document = pdLabel
                ' Margins are in hundredths of an inch, so 10 is 0.1 inch. With OriginAtMargins
                ' on, drawing starts at the margin and not at the page edge.
                pdLabel.DefaultPageSettings.Margins = New Printing.Margins(10, 10, 10, 10)
                pdLabel.OriginAtMargins = True

                Dim pvdIn As New PrintPreviewDialog()

                pvdIn.WindowState = FormWindowState.Maximized

                pvdIn.MdiParent = MdiParent
                pvdIn.Document = pdLabel
                pvdIn.PrintPreviewControl.Zoom = 1.5
                pvdIn.Show()
            Catch ex As Exception
                ' On a failure the connection is closed and the cursor reset before the message
                ' appears. The print step below is then skipped.
                Conn.Close()
                Cursor = Cursors.Default
                MessageBox.Show(ex.Message)
                Exit Sub
            End Try
        End If


        If CheckBoxMoneyReceiptPrint.Checked Then
            Try
                printDialog1.Document = pdLabel
                ' When TagPrinterName is empty, the document keeps its default printer.
                If TagPrinterName <> "" Then
                    pdLabel.PrinterSettings.PrinterName = TagPrinterName
                End If
                pdLabel.DefaultPageSettings.Margins = New Printing.Margins(10, 10, 10, 10)
                pdLabel.OriginAtMargins = True

                pdLabel.Print()
            Catch ex As Exception
                Conn.Close()
                Cursor = Cursors.Default
                MessageBox.Show(ex.Message)
                Exit Sub
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Example: with TextLength 5000, if the first page returns 2100, HasMorePages is True and the
    ''' next page starts at character 2100. The run ends on the page where the returned index
    ''' reaches 5000.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(
    ByVal sender As System.Object,
    ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Start to print any remaining text to the next page, assume
        ' an existing call to this event occurred before the last line 
        ' of text was printed.
        checkPrint = eRtbReport.Print(checkPrint,
        eRtbReport.TextLength, e)

        ' If checkPrint < eRtbReport.TextLength, it means that at 
        ' least the last line that was stored in the checkPrint 
        ' variable did not fit within the page. This will raise the 
        ' PrintPage event again and again until the HasMorePages property
        ' indicates all the text has been printed.
        If (checkPrint < eRtbReport.TextLength) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If

    End Sub
    ''' <summary>
    ''' If checkPrint were not reset, a second run on the same text would start at its end and print
    ''' blank pages.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(
    ByVal sender As System.Object,
    ByVal e As System.Drawing.Printing.PrintEventArgs)

        ' Start the char count at 0.
        checkPrint = 0

    End Sub

    Private Sub ButtonAppointmentSlip_Click(sender As Object, e As EventArgs) Handles ButtonAppointmentSlip.Click
        ' Text made only of spaces counts as missing.
        If TextBoxTrackNumber.Text.Trim = "" Then
            MessageBox.Show("Please provide track number.")
            TextBoxTrackNumber.Focus()
            Exit Sub
        End If
        PrintTrackRecord(TextBoxTrackNumber.Text, 0)
    End Sub

    Private Sub ButtonPatientDetails_Click(sender As Object, e As EventArgs) Handles ButtonPatientDetails.Click
        Dim f As New Patient
        f.PopulateLocalCombos()
        ' PatientID is looked up in Registration by track number, then used to select the patient.
        ' Quotes are doubled in both the track number and the returned PatientID because each one
        ' is placed inside a quoted literal.
        SqlText = "SELECT [PatientId],[PatientName],[PatientAddressLine2],[PatientPhone2] FROM Patient WHERE PatientID = '" & GetSingleData("Registration", "PatientID", "select PatientID from Registration where TrackNumber ='" & TextBoxTrackNumber.Text.Replace("'", "''") & "'").Replace("'", "''") & "'"
        f.LoadDataP(SqlText)
        f.MdiParent = MdiParent
        f.Show()
    End Sub

    Private Sub ButtonSearchTrackNumber_Click(sender As Object, e As EventArgs) Handles ButtonSearchTrackNumber.Click
        Dim f As New SearchForm
        ' The search form writes its pick into TextBoxLastTrackNumber. ShowDialog keeps this form
        ' waiting until the search closes.
        f.passTextbox(TextBoxLastTrackNumber, 1, "Registration Evening")
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to Button1.Click.
    ''' </summary>
    Private Sub ButtonReportDelivery_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim filter As New FilterPathologyReport
        filter.Text = "Generated Report Filter"
        ' The union adds a blank Code/Name row so the report combo can start empty. With a track
        ' number, the list is limited to reports already generated for it; without one, every
        ' TestReports entry is listed.
        SqlText = "select '' as Code, '' as Name union select Code,Name from TestReports where code in (select ReportCode from GeneratedReports where TrackNumber=?)"
        If TextBoxTrackNumber.Text = "" Then
            SqlText = "select '' as Code, '' as Name union select Code,Name from TestReports"
        End If
        cmd = New OleDbCommand(SqlText, Conn)
        ' The parameter is added only when the query has its "?" placeholder, so the two stay
        ' matched.
        If TextBoxTrackNumber.Text <> "" Then
            cmd.Parameters.AddWithValue("@TrackNumber", TextBoxTrackNumber.Text)
        End If
        da.SelectCommand = cmd
        If ds.Tables("TestReportFormatsFilter") IsNot Nothing Then
            ds.Tables("TestReportFormatsFilter").Clear()
        End If
        da.Fill(ds, "TestReportFormatsFilter")

        If ds.Tables("TestReportFormatsFilter").Rows.Count > 0 Then
            With filter
                PopulateComboV2(.ComboBoxReportName, ds.Tables("TestReportFormatsFilter"), "Name", "Code")
                ' Index 0 selects the first row of the filled table.
                .ComboBoxReportName.SelectedIndex = 0
                .TextBoxTrackNumber.Text = TextBoxTrackNumber.Text
            End With
        End If
        filter.MdiParent = MdiParent
        filter.Show()
    End Sub

    Private Sub ComboBoxRefferedBy_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxRefferedBy.SelectedIndexChanged
        ' While formStatus is 0 the selection is ignored.
        If formStatus = 0 Then Exit Sub
        Dim foundRows() As DataRow
        ' A blank or unknown doctor clears ReferredBy, but TextBoxDoctorCode keeps its old value
        ' in both cases.
        If ComboBoxRefferedBy.Text = "" Then
            ReferredBy = ""
            Exit Sub
        End If
        ' Quotes in the doctor name are doubled, because the name goes inside a quoted filter
        ' literal.
        foundRows = datasetLocal.Tables("DoctorSetupRef").Select("Doctor_Name = '" & ComboBoxRefferedBy.Text.Replace("'", "''") & "'")
        If foundRows.Length = 0 Then
            ReferredBy = ""
            Exit Sub
        End If
        ReferredBy = foundRows(0)("DOCTOR_CODE")
        TextBoxDoctorCode.Text = foundRows(0)("DOCTOR_CODE")
    End Sub



    Private Sub ComboBoxTests_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxTests.SelectedIndexChanged
        If ComboBoxTests.SelectedValue Is Nothing Or ComboBoxTests.Text = "" Then
            Exit Sub
        End If
        If ComboBoxTests.SelectedIndex < 0 Then
            Exit Sub
        End If
        ' While the combo is being data-bound, SelectedValue can briefly be the row object instead
        ' of the value member, and its text then reads like this. Such events are ignored.
        If ComboBoxTests.SelectedValue.ToString = "System.Data.DataRowView" Then
            Exit Sub
        End If
        If formStatus = 0 Then
            Exit Sub
        End If
        Dim desc As String = ""
        Dim ServiceCode As String = ""
        Dim sType As String = ""
        Dim roomNumbers As String = TextBoxRoomNumber.Text
        Dim ReportAfterDays As Integer = 0
        ServiceTypeDiscountPaymentInitialize()

        Try
            Dim foundRows() As DataRow
            foundRows = datasetLocal.Tables("NETSERVICELIST").Select("ServiceTitle = '" & ComboBoxTests.Text & "'")

            ' desc is the text before " # Charge: ". "CBC # Charge: 300" gives InStr 4, so Mid
            ' takes 3 characters: "CBC". If the separator is missing, InStr is 0 and Mid gets
            ' length -1, which throws. The same happens when no row matches. The catch below
            ' reports either case.
            desc = Mid(ComboBoxTests.Text, 1, InStr(ComboBoxTests.Text, " # Charge: ") - 1)
            ServiceCode = foundRows(0)("ServiceCode")
            sType = foundRows(0)("ServiceType")
            TextBoxAmount.Text = foundRows(0)("ServiceFee")
            ReportAfterDays = foundRows(0)("ReportAfterDays")

            ' The room list is padded with spaces, any earlier copy of this room is removed, and
            ' the room is added at the end. For rooms "101 205" and room "101", " 101 205 "
            ' becomes " 205 ", then "205", then "205 101", so a room never appears twice.
            If foundRows(0)("ServiceRoom") <> "" Then TextBoxRoomNumber.Text = CStr((" " & roomNumbers & " ").Replace(" " & foundRows(0)("ServiceRoom") & " ", " ").Trim & " " & foundRows(0)("ServiceRoom")).Trim
            LabelMaxTestPerDay.Text = foundRows(0)("ServiceMaxLimitPerDay")

            TestAvailableDays = ""
            If Not IsDBNull(foundRows(0)("ServiceAvailableDays")) Then
                TestAvailableDays = foundRows(0)("ServiceAvailableDays")
            End If
            LabelTestDays.Text = ""
            If TestAvailableDays <> "" Then
                Dim i As Integer
                Dim DayS As String
                ' Each character 1 to 7 maps to Sunday through Saturday, and other characters are
                ' skipped. "246" builds ", Monday, Wednesday, Friday". Mid from position 2 drops
                ' the leading comma, and Trim removes the space.
                For i = 1 To Len(TestAvailableDays)
                    DayS = Mid(TestAvailableDays, i, 1)
                    If DayS = "1" Then LabelTestDays.Text = LabelTestDays.Text & ", Sunday"
                    If DayS = "2" Then LabelTestDays.Text = LabelTestDays.Text & ", Monday"
                    If DayS = "3" Then LabelTestDays.Text = LabelTestDays.Text & ", Tuesday"
                    If DayS = "4" Then LabelTestDays.Text = LabelTestDays.Text & ", Wednesday"
                    If DayS = "5" Then LabelTestDays.Text = LabelTestDays.Text & ", Thursday"
                    If DayS = "6" Then LabelTestDays.Text = LabelTestDays.Text & ", Friday"
                    If DayS = "7" Then LabelTestDays.Text = LabelTestDays.Text & ", Saturday"
                Next i

                If LabelTestDays.Text <> "" Then LabelTestDays.Text = Trim(Mid(LabelTestDays.Text, 2))
            End If
            ' The main service's type gets its discount row first. SupportingParent is set before
            ' IncludeServiceInList, so it already holds this code during that call.
            AddServiceTypeDiscount(sType)
            SupportingParent = ServiceCode
            IncludeServiceInList(desc, ServiceCode, sType, ReportAfterDays)
            If CheckBoxAutoIncludeSupportingItem.Checked Then
                ' The subqueries take ServiceType and ServiceFee from ServiceSetup by code. A
                ' supporting item with no setup row gets a null ServiceType, and the check below
                ' skips it.
                SqlText = "select SupportingItemCode, SupportingItem, (select top 1 ServiceType from ServiceSetup Where ServiceCode=SupportingItemCode) as ServiceType, (select top 1 ServiceFee from ServiceSetup Where ServiceCode=SupportingItemCode) as ServiceFee FROM PatientServiceSupportingItems Where ServiceName=?"
                cmd = New OleDbCommand(SqlText, Conn)
                cmd.Parameters.AddWithValue("@ServiceName", desc)
                da.SelectCommand = cmd
                If ds.Tables("ServiceSupportingItems") IsNot Nothing Then
                    ds.Tables("ServiceSupportingItems").Clear()
                End If
                da.Fill(ds, "ServiceSupportingItems")
                With ds.Tables("ServiceSupportingItems")
                    ' Each supporting item adds its own service type to the discount grid before
                    ' it is listed, the same order used for the main service.
                    For i As Integer = 0 To .Rows.Count - 1
                        If Not IsDBNull(.Rows(i)("ServiceType")) Then
                            AddServiceTypeDiscount(.Rows(i)("ServiceType"))
                            IncludeIrregularServiceInList(.Rows(i)("SupportingItem"), .Rows(i)("SupportingItemCode"), .Rows(i)("ServiceType"), .Rows(i)("ServiceFee"))
                        End If
                    Next
                End With
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Keeps one discount row per service type. A type already in the grid is left alone. A new
    ''' type gets the limit for the current user, that type and 'Diagnostic'. Val turns an empty or
    ''' non-numeric result into 0.
    ''' </summary>
    Private Sub AddServiceTypeDiscount(ByVal sType As String)
        Dim x As Boolean = False
        For c As Integer = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Item("ServiceType", c).Value = sType Then
                x = True
                Exit For
            End If
        Next
        If x = False Then
            DataGridView1.Rows.Add()
            DataGridView1.Item("ServiceType", DataGridView1.Rows.Count - 1).Value = sType
            DataGridView1.Item("DiscountPercentLimit", DataGridView1.Rows.Count - 1).Value = Val(GetSingleData("PatientUserDiscountLimit", "DiscountLimitP", "select DiscountLimitP from PatientUserDiscountLimit Where UserName='" & UserName.Replace("'", "''") & "' and ServiceType='" & sType.Replace("'", "''") & "' and ServiceFor='Diagnostic'"))
        End If
    End Sub

    Private Sub ButtonService_LostFocus(sender As Object, e As EventArgs) Handles ButtonService.LostFocus
        ' Services are reloaded each time this button loses focus, including after it opens the
        ' setup window.
        LoadServices()
    End Sub

End Class
