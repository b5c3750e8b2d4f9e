' Adds unlisted referring doctors and care-of names to their setup tables, keeps billing totals
' and per-row discount and payment splits in step with the text boxes, and prints the money
' receipt through Crystal Reports. Every method shares the form-level SqlText, cmd, da, Conn and
' datasetLocal, so each one resets cmd and da.SelectCommand before using them. The two LostFocus
' handlers insert a row and then refill a dataset table to rebuild their combo boxes. The
' TextChanged handlers always recompute totals. They split amounts across DataGridView1 rows only
' while the user has focus in the edited box. PrintMoneyReceipt fills a report table, writes
' barcode bytes into it, then prints the report, shows it, or both.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D

Partial Public Class PMS_AppointmentEvening
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When the typed name matches no list item, the user confirms saving it and picks Internal or
    ''' External, the doctor is inserted, and both doctor combos are reloaded.
    ''' </summary>
    Private Sub ComboBoxRefferedBy_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxRefferedBy.LostFocus
        Dim DoctorName As String = Trim(ComboBoxRefferedBy.Text)

        ' Empty or whitespace-only input saves nothing.
        If DoctorName = "" Then Exit Sub

        ' FindString is a case-insensitive prefix match, so text that begins an existing entry
        ' (for example "Ra" when "Rahman (Internal)" is listed) counts as found and is not
        ' inserted.
        If ComboBoxRefferedBy.FindString(DoctorName) < 0 Then
            If MessageBox.Show("The Doctor is not in the list, Do you want to save this?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
            ' The MessageBox sits in the IIf condition, so it is shown once; Yes maps to
            ' "Internal", anything else to "External".
            Dim DoctorType As String = IIf(MessageBox.Show("Internal Doctor?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes, "Internal", "External")
            ' The query adds one to the largest all-numeric code and ignores codes with letters;
            ' for example, codes "101", "102" and "A5" give 103.
            InsertNewValue("DoctorSetup", "DOCTOR_CODE", "select max(cast(Doctor_Code as numeric))+1 as Code from DoctorSetup where isnumeric(doctor_code)=1", DoctorName, DoctorType)

            ' The display text "Name (Status)" is the same form that the code below writes back
            ' into the combo, so the new doctor can be matched by text.
            SqlText = "Select Doctor_Name + ' (' + Doctor_Status + ')' as Doctor_Name,DOCTOR_CODE, Doctor_Fee, Doctor_Status, ServiceAvailableDays From DoctorSetup Where DoctorActive = 'True'"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' Clearing first makes the table hold only this query's rows instead of stacking them
            ' onto the previous fill.
            If datasetLocal.Tables("DoctorSetupRef") IsNot Nothing Then datasetLocal.Tables("DoctorSetupRef").Clear()
            da.Fill(datasetLocal, "DoctorSetupRef")
            If datasetLocal.Tables("DoctorSetupRef").Rows.Count > 0 Then
                PopulateComboV2(ComboBoxRefferedBy, datasetLocal.Tables("DoctorSetupRef"), "Doctor_Name", "DOCTOR_CODE")
            End If

            ' The consultancy list is rebuilt only while its combo is visible. The Union adds a
            ' blank first row as an empty choice, and the label shows the fee, e.g. "Name
            ' (Internal) # Charge: 500".
            If ComboBoxConsultency.Visible Then
                SqlText = "Select '' as Doctor_Name, '' as DOCTOR_CODE, 0 as Doctor_Fee, '' as Doctor_Status, '' as ServiceAvailableDays, '' as DOCTOR_ADDRESS_2, '' as Doctor_Department Union Select Doctor_Name + ' (' + Doctor_Status + ')' + ' # Charge: ' + cast(Doctor_Fee as varchar(10)) as Doctor_Name,DOCTOR_CODE, Doctor_Fee, Doctor_Status, ServiceAvailableDays, DOCTOR_ADDRESS_2, Doctor_Department From DoctorSetup Where DoctorActive = 'True'"
                cmd = New OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd
                If datasetLocal.Tables("DoctorSetupConsultancy") IsNot Nothing Then datasetLocal.Tables("DoctorSetupConsultancy").Clear()
                da.Fill(datasetLocal, "DoctorSetupConsultancy")
                If datasetLocal.Tables("DoctorSetupConsultancy").Rows.Count > 0 Then
                    PopulateComboV2(ComboBoxConsultency, datasetLocal.Tables("DoctorSetupConsultancy"), "Doctor_Name", "DOCTOR_CODE")
                End If
            End If

            ' Writes the name in the reloaded display format so the combo shows the entry just
            ' added.
            ComboBoxRefferedBy.Text = DoctorName & " (" & DoctorType & ")"
        End If
    End Sub

    ''' <summary>
    ''' Gets the next code from qry, falling back to "100", inserts one DoctorSetup-shaped row, and
    ''' on success stores the code in ReferredBy. OleDb parameters bind by position, so the five
    ''' AddWithValue calls must follow the order of the ? marks (code, name, status, setup-by,
    ''' reference name); their names play no part.
    ''' </summary>
    Private Sub InsertNewValue(ByVal tblName As String, ByVal fldName As String, ByVal qry As String, ByVal newValue As String, ByVal status As String, Optional ByRef objName As String = " ")
        SqlText = qry
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If datasetLocal.Tables("NewCode") IsNot Nothing Then datasetLocal.Tables("NewCode").Clear()
        da.Fill(datasetLocal, "NewCode")
        Dim NewCode As String = ""
        ' Rows(0) needs qry to return a row; an aggregate such as MAX always returns one, holding
        ' NULL when nothing matches.
        If Not IsDBNull(datasetLocal.Tables("NewCode").Rows(0).Item(0)) Then NewCode = CStr(datasetLocal.Tables("NewCode").Rows(0).Item(0))
        ' An empty table, or one with no numeric codes, yields NULL, so the first doctor gets code
        ' "100".
        If NewCode = "" Then NewCode = CStr(100)
        ' Only values are parameters; tblName is pasted into the text, so it must name a table
        ' with these doctor columns. The fixed literals set the degree, fee '0', department
        ' 'Others', country, ServiceAvailableDays '1234567', reference fee 0 and active 'True'.
        SqlText = "INSERT INTO " & tblName & " " & _
                       "([DOCTOR_CODE]," & _
                        "[DOCTOR_NAME]," & _
                        "[DOCTOR_DEGREE]," & _
                        "[DOCTOR_FEE]," & _
                        "[DOCTOR_DEPARTMENT]," & _
                        "[DOCTOR_STATUS]," & _
                        "[DOCTOR_ADDRESS_1]," & _
                        "[DOCTOR_ADDRESS_2]," & _
                        "[DOCTOR_ADDRESS_CITY]," & _
                        "[DOCTOR_ADDRESS_ZIPCODE]," & _
                        "[DOCTOR_ADDRESS_COUNTRY]," & _
                        "[DOCTOR_TELEPHONE]," & _
                        "[DOCTOR_FAX]," & _
                        "[DOCTOR_MOBILE]," & _
                        "[DOCTOR_EMAIL]," & _
                        "[DOCTOR_WEB]," & _
                        "[SETUP_BY]," & _
                        "[SETUP_DATE]," & _
                        "[ServiceAvailableDays]," & _
                        "[DOCTOR_REFERENCE_FEE]," & _
                        "[DoctorActive]," & _
                        "[DefaultReferredBy]," & _
                        "[Surgeon]," & _
                        "[RefName]," & _
                        "[PrescriptionFormat])" & _
                    " VALUES " & _
                         "(?," & _
                        "?," & _
                         "'MBBS','0','Others'," & _
                         "?," & _
                         "' ','','','','Bangladesh','','','','',''," & _
                         "?," & _
                         "getdate()," & _
                         "'1234567',0,'True','False','False',?,'')"

        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@Code", NewCode)
        cmd.Parameters.AddWithValue("@Name", newValue)
        ' Concatenating with "" turns a Nothing status or user name into an empty string before
        ' binding.
        cmd.Parameters.AddWithValue("@Status", "" & status)
        cmd.Parameters.AddWithValue("@SetupBy", "" & UserName)
        cmd.Parameters.AddWithValue("@RefName", newValue)
        ' The connection is opened only for the insert and closed on both paths; on failure the
        ' error is shown and ReferredBy keeps its old value.
        Conn.Open()
        Try
            cmdresults = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        ReferredBy = NewCode

        datasetLocal.Tables("NewCode").Clear()
    End Sub

    ''' <summary>
    ''' Same pattern as InsertNewValue for CareofSetup, but the status is always 'External', the
    ''' display name repeats the name, and ReferredBy is left alone.
    ''' </summary>
    Private Sub InsertNewCareofValue(ByVal tblName As String, ByVal fldName As String, ByVal qry As String, ByVal newValue As String, Optional ByRef objName As String = " ")
        SqlText = qry
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If datasetLocal.Tables("NewCode") IsNot Nothing Then datasetLocal.Tables("NewCode").Clear()
        da.Fill(datasetLocal, "NewCode")
        Dim NewCode As String = ""
        ' The care-of query returns the largest numeric part without adding one, so the increment
        ' happens when the code is bound below.
        If Not IsDBNull(datasetLocal.Tables("NewCode").Rows(0).Item(0)) Then NewCode = CStr(datasetLocal.Tables("NewCode").Rows(0).Item(0))
        If NewCode = "" Then NewCode = CStr(100)
        SqlText = "INSERT INTO " & tblName & " " & _
                       "([CAREOF_CODE]," & _
                        "[CAREOF_NAME]," & _
                        "[CAREOF_DEGREE]," & _
                        "[CAREOF_FEE]," & _
                        "[CAREOF_DEPARTMENT]," & _
                        "[CAREOF_STATUS]," & _
                        "[CAREOF_ADDRESS_1]," & _
                        "[CAREOF_ADDRESS_2]," & _
                        "[CAREOF_ADDRESS_CITY]," & _
                        "[CAREOF_ADDRESS_ZIPCODE]," & _
                        "[CAREOF_ADDRESS_COUNTRY]," & _
                        "[CAREOF_TELEPHONE]," & _
                        "[CAREOF_FAX]," & _
                        "[CAREOF_MOBILE]," & _
                        "[CAREOF_EMAIL]," & _
                        "[CAREOF_WEB]," & _
                        "[SETUP_BY]," & _
                        "[SETUP_DATE]," & _
                        "[ServiceAvailableDays]," & _
                        "[CAREOF_REFERENCE_FEE]," & _
                        "[CAreofActive]," & _
                        "[CAREOF_NAME_DISPLAY]," & _
                        "[AreaInCharge])" & _
                    " VALUES " & _
                         "(?," & _
                        "?," & _
                         "'MBBS','0','Others'," & _
                         "'External'," & _
                         "' ','','','','Bangladesh','','','','',''," & _
                         "?," & _
                         "getdate()," & _
                         "'',0,'True',?,'False')"
        cmd = New OleDbCommand(SqlText, Conn)
        ' For example, codes "C7" and "C12" give a maximum of 12, so the new code is "13"; an
        ' empty table gives "100", so the first code is "101".
        cmd.Parameters.AddWithValue("@Code", CStr(CInt(NewCode) + 1))
        cmd.Parameters.AddWithValue("@Name", newValue)
        cmd.Parameters.AddWithValue("@SetupBy", "" & UserName)
        cmd.Parameters.AddWithValue("@DisplayName", newValue)
        Conn.Open()
        Try
            cmdresults = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()

        datasetLocal.Tables("NewCode").Clear()
    End Sub

    ''' <summary>
    ''' Runs after any DataGridView2 row removal. Rows.Remove inside RemoveSupportingItems raises
    ''' this event again, so each nested call removes the next matching supporting row until none is
    ''' left. The discount and payment splits are then cleared and the total is recomputed.
    ''' </summary>
    Private Sub DataGridView2_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DataGridView2.RowsRemoved
        Try
            If CheckBoxAutoIncludeSupportingItem.Checked Then RemoveSupportingItems()
            ServiceTypeDiscountPaymentInitialize()
            CalculateTotalRegistrationCharge()
            ' On the "Outdoor Ticket" form a room number no longer applies once the service list
            ' changes.
            If Text = "Outdoor Ticket" Then TextBoxRoomNumber.Text = ""
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Wipes the discount and payment entries so they are redone against the changed charges.
    ''' Clearing the text boxes also raises their TextChanged handlers, which recompute the totals.
    ''' </summary>
    Private Sub ServiceTypeDiscountPaymentInitialize()
        TextBoxDiscountPercent.Text = ""
        TextBoxDiscountAmount.Text = ""
        TextBoxReceivedAmount.Text = ""
        For r As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Item("LessP", r).Value = ""
            DataGridView1.Item("Discount", r).Value = ""
            DataGridView1.Item("Payment", r).Value = ""
        Next
    End Sub
    ''' <summary>
    ''' Stops one short of the last grid row and leaves the loop at the first row whose
    ''' SupportingItemParent matches SupportingParent, so at most one row is removed per call.
    ''' </summary>
    Private Sub RemoveSupportingItems()
        Try
            For I As Integer = 0 To DataGridView2.Rows.Count - 2
                If DataGridView2.Item("SupportingItemParent", I).Value.ToString.Trim <> "" Then
                    ' Matching compares against the form-level SupportingParent, so only children
                    ' of that parent are removed.
                    If SupportingParent = DataGridView2.Item("SupportingItemParent", I).Value Then
                        DataGridView2.Rows.Remove(DataGridView2.Rows(I))
                        Exit For
                    End If
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Declining the save also clears the combo, so an unlisted care-of name is not kept on the
    ''' form.
    ''' </summary>
    Private Sub ComboBoxCareOf_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxCareOf.LostFocus
        Dim CareOfName As String = Trim(ComboBoxCareOf.Text)

        If CareOfName = "" Then Exit Sub

        If ComboBoxCareOf.FindString(CareOfName) < 0 Then
            If MessageBox.Show("The Careof is not in the list, Do you want to save this?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then ComboBoxCareOf.Text = "" : Exit Sub
            ' The query takes each code from its first digit onward, e.g. "CO25" gives 25, and
            ' returns the largest of these.
            InsertNewCareofValue("CareofSetup", "CAREOF_CODE", "Select max(cast(substring(CAREOF_CODE, PatIndex('%[0-9]%', CAREOF_CODE), len(CAREOF_CODE)) as numeric)) as Code from CareofSetup", CareOfName)

            ' The blank Union row gives the combo an empty first choice; restoring CareOfName
            ' afterward selects the new entry.
            SqlText = "select '' as CAREOf_NAME, '' as CAREOF_CODE, '' as CAREOF_STATUS union select CAREOf_NAME,CAREOF_CODE,CAREOF_STATUS from CareofSetup"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If datasetLocal.Tables("CAREOF") IsNot Nothing Then datasetLocal.Tables("CAREOF").Clear()
            da.Fill(datasetLocal, "CAREOF")
            PopulateComboV2(ComboBoxCareOf, datasetLocal.Tables("CAREOF"), "CAREOF_NAME", "CAREOF_CODE")
            ComboBoxCareOf.Text = CareOfName

        End If
    End Sub
    ''' <summary>
    ''' Totals are always recomputed. The split across rows runs only while the user is in the
    ''' percent or amount box, so setting the text from code does not redistribute unless one of
    ''' those boxes has focus.
    ''' </summary>
    Private Sub TextBoxDiscountAmount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxDiscountAmount.TextChanged
        CalculateBillAmount()
        If TextBoxDiscountPercent.Focused Or TextBoxDiscountAmount.Focused Then SetServiceTypeDiscountAmount()
    End Sub

    ''' <summary>
    ''' Splits the discount over DataGridView1 rows in order, each capped at Bill ×
    ''' DiscountPercentLimit%, or at the full bill when a package is chosen. Example: caps 100 (1000
    ''' at 10%) and 100 (500 at 20%); a discount of 150 gives 100 and 50. A discount of 250 gives
    ''' 100 and 100 and leaves 50 over.
    ''' </summary>
    Private Sub SetServiceTypeDiscountAmount()
        If DataGridView1.Rows.Count = 0 Then Exit Sub
        Dim RemainingDiscount As Double = Val(TextBoxDiscountAmount.Text)
        Dim AmountToAdjust As Double = 0

        ' A new discount changes every row's net amount, so earlier payment splits are discarded.
        TextBoxReceivedAmount.Text = ""

        For r As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Item("Payment", r).Value = ""
            AmountToAdjust = Val(DataGridView1.Item("Bill", r).Value) * Val(DataGridView1.Item("DiscountPercentLimit", r).Value) * 0.01
            If ComboBoxPackages.Text <> "" Then AmountToAdjust = Val(DataGridView1.Item("Bill", r).Value)

            If AmountToAdjust <= RemainingDiscount Then
                DataGridView1.Item("Discount", r).Value = AmountToAdjust
                RemainingDiscount = RemainingDiscount - AmountToAdjust
            Else
                DataGridView1.Item("Discount", r).Value = RemainingDiscount
                RemainingDiscount = 0
            End If
        Next
        ' Any excess lowers the box to what the rows can absorb. In the 250 example the box
        ' becomes 200; because that box still has focus, the event fires again, 200 fits exactly,
        ' and the recursion stops.
        If RemainingDiscount > 0 Then
            TextBoxDiscountAmount.Text = Val(TextBoxDiscountAmount.Text) - RemainingDiscount
        Else

        End If
    End Sub

    Private Sub TextBoxTotalRegistrationCharge_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxTotalRegistrationCharge.TextChanged
        CalculateBillAmount()
    End Sub
    ''' <summary>
    ''' Net bill = charge − discount and change = received − charge + discount. For example, 1200,
    ''' 200 and 1500 give a bill of 1000 and change of 500. The label shows the net in words after
    ''' CInt rounding.
    ''' </summary>
    Private Sub CalculateBillAmount()
        Dim TotalCharge As Double
        Dim DiscountAllowed As Double
        Dim BillReceived As Double
        Dim CurrentChange As Double

        ' The Outdoor Ticket branch uses Val directly, so "12abc" counts as 12; the other branch
        ' counts any non-numeric text as 0 through IsNumeric.
        If Text = "Outdoor Ticket" Then
            TextBoxTotalBill.Text = Val(TextBoxTotalRegistrationCharge.Text) - Val(TextBoxDiscountAmount.Text)
            TextBoxChangeAmount.Text = Val(TextBoxReceivedAmount.Text) - Val(TextBoxTotalRegistrationCharge.Text) + Val(TextBoxDiscountAmount.Text)
            LabelTotalCharge.Text = NumberToWords(CInt(Val(TextBoxTotalRegistrationCharge.Text) - Val(TextBoxDiscountAmount.Text)))
        Else
            TotalCharge = 0
            DiscountAllowed = 0
            BillReceived = 0
            CurrentChange = 0
            BillReceived = 0

            If IsNumeric(TextBoxTotalRegistrationCharge.Text) Then TotalCharge = Val(TextBoxTotalRegistrationCharge.Text)
            If IsNumeric(TextBoxDiscountAmount.Text) Then DiscountAllowed = Val(TextBoxDiscountAmount.Text)
            If IsNumeric(TextBoxReceivedAmount.Text) Then BillReceived = Val(TextBoxReceivedAmount.Text)

            TextBoxTotalBill.Text = TotalCharge - DiscountAllowed
            TextBoxChangeAmount.Text = BillReceived - TotalCharge + DiscountAllowed
            LabelTotalCharge.Text = NumberToWords(CInt(TotalCharge - DiscountAllowed))
        End If
    End Sub
    Private Sub TextBoxReceivedAmount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxReceivedAmount.TextChanged
        CalculateBillAmount()
        ' Splits the payment only while the user is typing in the received box, so clearing it
        ' from code does not rewrite the rows.
        If TextBoxReceivedAmount.Focused Then SetServiceTypePaymentAmount()
    End Sub
    ''' <summary>
    ''' Fills each row's Payment with its net (Bill − Discount) in row order until the received
    ''' amount runs out. For example, nets 900 and 400 with 1000 received give 900 and 100; any
    ''' amount above the total net is not placed in any row.
    ''' </summary>
    Private Sub SetServiceTypePaymentAmount()
        Dim RemainingPayment As Double = Val(TextBoxReceivedAmount.Text)
        Dim AmountToAdjust As Double = 0

        For r As Integer = 0 To DataGridView1.Rows.Count - 1
            AmountToAdjust = Val(DataGridView1.Item("Bill", r).Value) - Val(DataGridView1.Item("Discount", r).Value)
            If AmountToAdjust <= RemainingPayment Then
                DataGridView1.Item("Payment", r).Value = AmountToAdjust
                RemainingPayment = RemainingPayment - AmountToAdjust
            Else
                DataGridView1.Item("Payment", r).Value = RemainingPayment
                RemainingPayment = 0
            End If
        Next
    End Sub
    Sub PrintMoneyReceipt(ByRef frm As Form, ByVal TrackNumber As String, ByVal rType As Integer, ByVal Title As String, ByVal IsDuplicateReport As Boolean, ByVal RoomNumber As String, ByVal DoubleReceipt As Boolean, ByVal PadPrint As Boolean, ByVal HideReferBy As Boolean, ByVal bPrintMoneyReceipt As Boolean, ByVal ShowReport As Boolean, ByVal ShowReportDeliveryTime As Boolean, Optional ByVal PrintCopies As Integer = 0)
        Me.Cursor = Cursors.WaitCursor
        Dim _ImageData As Byte()

        Try

            ' rType is an Integer, so it is joined into the text as digits, while the track number
            ' is bound to the single ? mark.
            SqlText = "exec spPatientRegistrationReport " & "?," & rType
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@TrackNumber", "" & TrackNumber)
            da.SelectCommand = cmd
            ' This flag is not restored here, so constraint checks stay off for later fills into
            ' datasetLocal.
            datasetLocal.EnforceConstraints = False
            If datasetLocal.Tables("PateintRegistrationReport") IsNot Nothing Then datasetLocal.Tables("PateintRegistrationReport").Clear()
            da.Fill(datasetLocal, "PateintRegistrationReport")

            PictureBoxTrackNumberBarcode.Image = Nothing
            ' The barcode is drawn into the picture box to obtain an Image, and the same bytes are
            ' then written into each report row's TrackNumberBarCode column.
            DrawBarCode(TrackNumber, PictureBoxTrackNumberBarcode, 1, 18)
            _ImageData = ConvertImagetoBytes(PictureBoxTrackNumberBarcode.Image)
            For r As Integer = 0 To datasetLocal.Tables("PateintRegistrationReport").Rows.Count - 1
                datasetLocal.Tables("PateintRegistrationReport").Rows(r)("TrackNumberBarCode") = _ImageData
            Next

            _ImageData = Nothing

        Catch exp As OleDbException
            Cursor = Cursors.Default
            MessageBox.Show(exp.Message, "Print Money Receipt First Part")
            ' Only OleDbException is caught here, and it stops before any report is loaded; other
            ' exception types leave the method uncaught.
            Exit Sub
        End Try

        Dim cryRpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        Try
            cryRpt = New CrystalDecisions.CrystalReports.Engine.ReportDocument
            MoneyReceipt = ResourcePath & "\Reports\" & "CrystalReportPMSInvoiceSlip.rpt"
            ' The two-copy template replaces the single one, and a checked POS box then loads the
            ' POS template over whichever was chosen.
            If DoubleReceipt Then MoneyReceipt = ResourcePath & "\Reports\" & "CrystalReportPMSInvoiceSlip2Copy.rpt"
            cryRpt.Load(MoneyReceipt)
            If CheckBoxPOSPrint.Checked Then cryRpt.Load(ResourcePath & "\Reports\" & "CrystalReportPMSInvoiceSlipPOSPrint.rpt")

            cryRpt.SetDataSource(datasetLocal.Tables("PateintRegistrationReport"))

            cryRpt.SetParameterValue("RoomNumber", RoomNumber)
            cryRpt.SetParameterValue("Pad", PadPrint)
            cryRpt.SetParameterValue("SuppressReferBy", HideReferBy)
            cryRpt.SetParameterValue("ReportDeliveryRoom", ReportDeliveryRoom)
            ' The delivery-time message is read from DefaultSettingPMS on every print.
            cryRpt.SetParameterValue("ReportDeliveryTimeMessage", GetSingleData("DefaultSettingPMS", "ReportDeliveryTimeMessage", "Select top 1 ReportDeliveryTimeMessage from DefaultSettingPMS"))
            cryRpt.SetParameterValue("UserName", UserName)
            cryRpt.SetParameterValue("Duplicate", IsDuplicateReport)
            cryRpt.SetParameterValue("ShowReportDeliveryTime", ShowReportDeliveryTime)

            ' Printing happens before any viewer is shown, so both can occur in one call.
            If bPrintMoneyReceipt Then ReportByRegularPrinter(cryRpt, PrintCopies)

            If ShowReport Then
                Dim ReportForm As New Report
                ReportForm.CrystalReportViewer1.ReportSource = cryRpt
                ReportForm.CrystalReportViewer1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
                ReportForm.Text = Title
                ' Before and after edit receipts open at full working-area height side by side:
                ' rType 1 at the left edge, rType 0 offset by its own width. Any other rType keeps
                ' the default point, with manual positioning.
                If Title = "Money Recipt - Before Edit" Or Title = "Money Recipt - After Edit" Then
                    ReportForm.Height = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height
                    ReportForm.StartPosition = FormStartPosition.Manual
                    If rType = 1 Then
                        ReportForm.Location = New Point(0, 0)
                    End If
                    If rType = 0 Then
                        ReportForm.Location = New Point(ReportForm.Width, 0)
                    End If
                Else
                    ReportForm.WindowState = FormWindowState.Maximized
                    ReportForm.MdiParent = Me.MdiParent
                End If

                ReportForm.Show()
                ' The viewer now holds the document, so it is not closed here.
                cryRpt = Nothing
            End If
            datasetLocal.Tables("PateintRegistrationReport").Clear()
            ' Closes and disposes the document only when it was not handed to a viewer.
            If Not IsNothing(cryRpt) Then cryRpt.Close() : cryRpt.Dispose() : cryRpt = Nothing
        Catch ex As Exception
            ' If a viewer has already taken the document, the reference is Nothing by now, so it
            ' is not closed here.
            If Not IsNothing(cryRpt) Then cryRpt.Close() : cryRpt.Dispose()
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message, belnelor)
        End Try
        Cursor = Cursors.Default
    End Sub
End Class
