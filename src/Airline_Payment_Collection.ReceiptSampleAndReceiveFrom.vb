' Drives the receipt-source part of the airline payment collection form. The code typed in
' TextBoxReceiptSampleID decides which fields are shown, which list fills ComboBoxReceiveFrom
' (customers, passengers or agencies), and whether that combo accepts typed text. A typed name
' missing from the list can be saved as a new customer when the combo loses focus, and a code
' typed in TextBoxCode is turned into a name. Excess baggage due amounts are recomputed from
' weight and per-kg rates, and a report button runs Airline_spReports and shows the result in a
' Crystal Reports viewer. The handlers share the form-level SqlText, Conn and cmd, so a query
' string built in one handler stays in SqlText for the next.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class Airline_Payment_Collection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the form to a neutral state and then turns on only the controls that suit the new
    ''' sample ID, so fields left over from the previous ID never stay visible.
    ''' </summary>
    Private Sub TextBoxReceiptSampleID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxReceiptSampleID.TextChanged
        LabelInvoiceNumber.Visible = False
        ' Invoice, PNR, flight number and excess weight texts are cleared as well as hidden, so
        ' values typed under an earlier ID are not carried into the new layout.
        TextBoxInvoiceNumber.Text = ""
        TextBoxInvoiceNumber.Visible = False

        LabelPNR.Visible = False
        TextBoxPNR.Text = ""
        TextBoxPNR.Visible = False
        LabelFlightNumber.Visible = False
        TextBoxFlightNo.Text = ""
        TextBoxFlightNo.Visible = False
        TextBoxExcessWeight.Text = ""
        LabelFlightBill.Visible = False
        LabelFlightDueAmount.Visible = False
        LabelFlightCon1Bill.Visible = False
        LabelFlightCon1DueAmount.Visible = False
        LabelFlightCon2Bill.Visible = False
        LabelFlightCon2DueAmount.Visible = False
        LabelORG.Visible = False
        ComboBoxORG.Visible = False
        LabelDEST.Visible = False
        LabelFlightCon1ORG.Visible = False
        ComboBoxFlightCon1ORG.Visible = False
        LabelFlightCon1DEST.Visible = False
        ComboBoxFlightCon1DEST.Visible = False
        LabelFlightCon2ORG.Visible = False
        ComboBoxFlightCon2ORG.Visible = False
        LabelFlightCon2DEST.Visible = False
        ComboBoxFlightCon2DEST.Visible = False
        ComboBoxDEST.Visible = False
        LabelWeight.Visible = False
        TextBoxExcessWeight.Visible = False
        LabelKG.Visible = False
        LabelTicket.Visible = False
        TextBoxTicketNo.Visible = False
        LabelFlightCon1.Visible = False
        TextBoxFlightCon1.Visible = False
        LabelFlightCon2.Visible = False
        TextBoxFlightCon2.Visible = False
        LabelflightDate.Visible = False
        DateTimePickerFlightDate.Visible = False
        LabelBill.Visible = False
        LabelDueAmount.Visible = False
        LabelPNRM.Visible = False
        LabelFlightNumberM.Visible = False
        LabelORGM.Visible = False
        LabelDESTM.Visible = False
        LabelWeightM.Visible = False
        LabelTicketM.Visible = False

        ' OC, EC and AD each get their own layout; any other value, including an empty box, gets
        ' the agency list plus the invoice fields.
        If TextBoxReceiptSampleID.Text = "OC" Then
            ' The receive-from type selector is locked for OC and EC and enabled for AD and the
            ' fallback case.
            ComboboxReceiveFromType.Enabled = False
            LabelReceiveFrom.Text = "Customer Name"
            ' The UNION adds one blank code and name row to the customer rows, so the list offers
            ' an empty choice; UNION also drops duplicate code and name pairs.
            SqlText = "select '' as CUSTOMER_CODE, '' as CUSTOMER_NAME Union " & _
                      "select CUSTOMER_CODE, CUSTOMER_NAME from Customer "
            da.SelectCommand = New System.Data.OleDb.OleDbCommand(SqlText, Conn)
            ' Filling into an existing table adds rows to it, so the table is emptied first to
            ' keep rows from an earlier change of ID from piling up.
            If ds.Tables("AirlineCustomer") IsNot Nothing Then ds.Tables("AirlineCustomer").Clear()
            da.Fill(ds, "AirlineCustomer")
            PopulateComboV2(Me.ComboBoxReceiveFrom, ds.Tables("AirlineCustomer"), "CUSTOMER_NAME", "CUSTOMER_CODE")
            LabelInvoiceNumber.Visible = True
            TextBoxInvoiceNumber.Visible = True
            LabelPNR.Visible = True
            TextBoxPNR.Visible = True
            ' DropDown lets the user type a name that is not in the list, which
            ' ComboBoxReceiveFrom_LostFocus can then offer to save as a new customer.
            ComboBoxReceiveFrom.DropDownStyle = ComboBoxStyle.DropDown
        ElseIf TextBoxReceiptSampleID.Text = "EC" Then
            ComboboxReceiveFromType.Enabled = False
            LabelReceiveFrom.Text = "Passenger Name"
            ' The query reads no table, so the passenger list holds only one empty entry and the
            ' name has to be typed.
            SqlText = "select '' as PASSENGER_CODE, '' as PASSENGER_NAME "
            da.SelectCommand = New System.Data.OleDb.OleDbCommand(SqlText, Conn)
            If ds.Tables("AirlinePassenger") IsNot Nothing Then ds.Tables("AirlinePassenger").Clear()
            da.Fill(ds, "AirlinePassenger")
            PopulateComboV2(Me.ComboBoxReceiveFrom, ds.Tables("AirlinePassenger"), "PASSENGER_NAME", "PASSENGER_CODE")
            LabelPNR.Visible = True
            TextBoxPNR.Visible = True
            LabelFlightNumber.Visible = True
            TextBoxFlightNo.Visible = True
            LabelFlightBill.Visible = True
            LabelFlightDueAmount.Visible = True
            LabelFlightCon1Bill.Visible = True
            LabelFlightCon1DueAmount.Visible = True
            LabelFlightCon2Bill.Visible = True
            LabelFlightCon2DueAmount.Visible = True
            LabelORG.Visible = True
            ComboBoxORG.Visible = True
            LabelDEST.Visible = True
            ComboBoxDEST.Visible = True
            LabelWeight.Visible = True
            TextBoxExcessWeight.Visible = True
            LabelKG.Visible = True
            LabelTicket.Visible = True
            TextBoxTicketNo.Visible = True
            LabelFlightCon1.Visible = True
            TextBoxFlightCon1.Visible = True
            LabelFlightCon2.Visible = True
            TextBoxFlightCon2.Visible = True
            LabelflightDate.Visible = True
            DateTimePickerFlightDate.Visible = True
            LabelBill.Visible = True
            LabelDueAmount.Visible = True
            LabelPNRM.Visible = True
            LabelFlightNumberM.Visible = True
            LabelORGM.Visible = True
            LabelDESTM.Visible = True
            LabelWeightM.Visible = True
            LabelTicketM.Visible = True
            ComboBoxReceiveFrom.DropDownStyle = ComboBoxStyle.DropDown

            ' The two connecting legs get their own origin and destination pickers, which
            ' setDueAmount reads to price each leg separately.
            LabelFlightCon1ORG.Visible = True
            ComboBoxFlightCon1ORG.Visible = True
            LabelFlightCon1DEST.Visible = True
            ComboBoxFlightCon1DEST.Visible = True
            LabelFlightCon2ORG.Visible = True
            ComboBoxFlightCon2ORG.Visible = True
            LabelFlightCon2DEST.Visible = True
            ComboBoxFlightCon2DEST.Visible = True
        ElseIf TextBoxReceiptSampleID.Text = "AD" Then
            ComboboxReceiveFromType.Enabled = True
            LabelReceiveFrom.Text = "Agency Name"
            SqlText = "select '' as AGENCY_CODE, '' as AGENCY_NAME " & "UNION select AGENCY_CODE, AGENCY_NAME from Airline_Agency"
            da.SelectCommand = New System.Data.OleDb.OleDbCommand(SqlText, Conn)
            If ds.Tables("Agency") IsNot Nothing Then ds.Tables("Agency").Clear()
            da.Fill(ds, "Agency")
            PopulateComboV2(Me.ComboBoxReceiveFrom, ds.Tables("Agency"), "AGENCY_NAME", "AGENCY_CODE")
            ' DropDownList limits the agency case to names already in the list, so LostFocus never
            ' sees a new agency name from here.
            ComboBoxReceiveFrom.DropDownStyle = ComboBoxStyle.DropDownList
        Else
            ComboboxReceiveFromType.Enabled = True
            LabelReceiveFrom.Text = "Agency Name"
            SqlText = "select '' as AGENCY_CODE, '' as AGENCY_NAME " & "UNION select AGENCY_CODE, AGENCY_NAME from Airline_Agency"
            da.SelectCommand = New System.Data.OleDb.OleDbCommand(SqlText, Conn)
            If ds.Tables("Agency") IsNot Nothing Then ds.Tables("Agency").Clear()
            da.Fill(ds, "Agency")
            PopulateComboV2(Me.ComboBoxReceiveFrom, ds.Tables("Agency"), "AGENCY_NAME", "AGENCY_CODE")
            ' The fallback case matches AD except that the invoice number fields are shown.
            LabelInvoiceNumber.Visible = True
            TextBoxInvoiceNumber.Visible = True
            ComboBoxReceiveFrom.DropDownStyle = ComboBoxStyle.DropDownList
        End If
    End Sub

    Private Sub ButtonPaymentCollectionReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPaymentCollectionReport.Click
        ' The default is the per-user report for the logged-in UserName. The branches below
        ' replace the whole SqlText, so the last matching branch decides which report runs.
        SqlText = "Exec Airline_spReports @ReportName='Payment Collection User Wise', @DateFrom='" & DateTimePickerDateFrom.Value.Date & "', @DateTo='" & DateTimePickerDateTo.Value.Date & "', @Administrator=0, @EntryBy='" & UserName & "', " & _
          "@BankReconciliationStatus='', @DepositType='', @InvoiceNo='', @ID='', @ReceiptNumber='', @ReceiveFromType='Passenger', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
        If UserType = "Administrator" Then
            ' Administrators get the excess baggage report with @Administrator=1 and an empty
            ' @EntryBy instead of a per-user one.
            SqlText = "Exec Airline_spReports @ReportName='Payment Collection Excess Baggage', @DateFrom='" & DateTimePickerDateFrom.Value.Date & "', @DateTo='" & DateTimePickerDateTo.Value.Date & "', @Administrator=1, @EntryBy='', " & _
          "@BankReconciliationStatus='', @DepositType='', @InvoiceNo='', @ID='', @ReceiptNumber='', @ReceiveFromType='Passenger', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
        End If
        ' An MR sample ID swaps @ReceiveFromType from Passenger to MR and keeps the same per-user
        ' or administrator choice.
        If TextBoxReceiptSampleID.Text = "MR" Then
            SqlText = "Exec Airline_spReports @ReportName='Payment Collection User Wise', @DateFrom='" & DateTimePickerDateFrom.Value.Date & "', @DateTo='" & DateTimePickerDateTo.Value.Date & "', @Administrator=0, @EntryBy='" & UserName & "', " & _
          "@BankReconciliationStatus='', @DepositType='', @InvoiceNo='', @ID='', @ReceiptNumber='', @ReceiveFromType='MR', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
            If UserType = "Administrator" Then
                SqlText = "Exec Airline_spReports @ReportName='Payment Collection Excess Baggage', @DateFrom='" & DateTimePickerDateFrom.Value.Date & "', @DateTo='" & DateTimePickerDateTo.Value.Date & "', @Administrator=1, @EntryBy='', " & _
              "@BankReconciliationStatus='', @DepositType='', @InvoiceNo='', @ID='', @ReceiptNumber='', @ReceiveFromType='MR', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
            End If
        End If

        ' The wait cursor is reset on each exit path: in the database catch before Exit Sub, and
        ' otherwise at the end of the method.
        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New System.Data.OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' Constraint checking on the data set is switched off before the fill so the rows
            ' returned by the procedure are not rejected by table constraints.
            ds.EnforceConstraints = False
            If ds.Tables("PaymentReport") IsNot Nothing Then ds.Tables("PaymentReport").Clear()
            da.Fill(ds, "PaymentReport")

        Catch ex As System.Data.OleDb.OleDbException
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try

        Try
            Dim CR As CrystalDecisions.CrystalReports.Engine.ReportDocument = New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The standard layout is loaded first; for MR the second Load puts the MR layout into
            ' the same ReportDocument in its place.
            CR.Load(ResourcePath & "\Reports\CrystalReport_Airline_PaymentRecords.rpt")
            If TextBoxReceiptSampleID.Text = "MR" Then
                CR.Load(ResourcePath & "\Reports\CrystalReport_Airline_PaymentRecords_MR.rpt")
            End If

            CR.SetDataSource(ds.Tables("PaymentReport"))
            ' DateFrom, DateTo and UserName must exist as parameters in the loaded .rpt file; a
            ' missing one raises an exception, which the general catch below reports.
            CR.SetParameterValue("DateFrom", DateTimePickerDateFrom.Value.Date)
            CR.SetParameterValue("DateTo", DateTimePickerDateTo.Value.Date)
            CR.SetParameterValue("UserName", UserFullName & " (" & UserName & ")")

            Dim RptFrm As New Report
            RptFrm.CrystalReportViewer1.ReportSource = CR
            RptFrm.WindowState = FormWindowState.Maximized
            ' The viewer becomes a child of this form's MDI parent rather than of this form.
            RptFrm.MdiParent = MdiParent
            RptFrm.Show()

            ds.Tables("PaymentReport").Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ComboBoxReceiveFrom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxReceiveFrom.SelectedIndexChanged
        ' The phone lookup runs only when frmshown equals 1, so selection changes that happen
        ' while frmshown has another value leave the contact box alone.
        If frmshown = 1 Then
            ' The phone number always comes from Airline_Agency by matching name, whatever the
            ' sample ID. Quotes in the name are doubled so names such as O'Brien still form a
            ' valid string literal.
            Me.TextBoxReceiveFromContact.Text = GetSingleData("Airline_Agency", "AGENCY_TELEPHONE", "select top 1 AGENCY_TELEPHONE from Airline_Agency where AGENCY_NAME ='" & Replace(Me.ComboBoxReceiveFrom.Text, "'", "''") & "'")
        End If
    End Sub

    ''' <summary>
    ''' Adds a customer whose code is one more than the largest numeric customer code and returns
    ''' that code, or an empty string if the insert fails.
    ''' </summary>
    Private Function InsertNewCustomer(ByVal newValue As String) As String
        Dim CustomerCode = ""
        ' The maximum is taken over the numeric value of each code after dbo.RemoveNonNumericChar,
        ' so the highest code is found by number, not by text.
        CustomerCode = GetSingleData("CUSTOMER", "CUSTOMER_CODE", "Select max(cast(dbo.RemoveNonNumericChar(CUSTOMER_CODE) as numeric(18,0))) as CUSTOMER_CODE from CUSTOMER")

        ' With no customer rows the lookup gives an empty string and numbering starts from 100, so
        ' the first code saved is 101; a maximum of 257 gives 258.
        If CustomerCode = "" Then
            CustomerCode = 100
        End If
        Dim safeValue As String = Replace(newValue, "'", "''")
        ' The typed value fills both the title and the name, the type is fixed to 'Local', the
        ' first address line is empty and every other column gets a single space.
        SqlText = "Insert into CUSTOMER ([CUSTOMER_CODE],[CUSTOMER_TITLE],[CUSTOMER_NAME],[CUSTOMER_TYPE],[CUSTOMER_ADDRESS_1],[CUSTOMER_ADDRESS_2],[CUSTOMER_ADDRESS_CITY],[CUSTOMER_ADDRESS_ZIPCODE],[CUSTOMER_ADDRESS_COUNTRY],[CUSTOMER_TELEPHONE],[CUSTOMER_FAX],[CUSTOMER_MOBILE],[CUSTOMER_EMAIL],[CUSTOMER_WEB]) VALUES " & _
                                "(" & "'" & CStr(CInt(CustomerCode) + 1) & "'" & "," & _
                                        "N'" & safeValue & "'" & "," & _
                                        "N'" & safeValue & "'" & "," & _
                                        "'" & "Local" & "'" & "," & _
                                        "N'" & "" & "'" & "," & _
                                        "N'" & " " & "'" & "," & _
                                        "N'" & " " & "'" & "," & _
                                        "N'" & " " & "'" & "," & _
                                        "N'" & " " & "'" & "," & _
                                        "N'" & " " & "'" & "," & _
                                        "N'" & " " & "'" & "," & _
                                        "N'" & " " & "'" & "," & _
                                        "N'" & " " & "'" & "," & _
                                        "N'" & " " & "'" & ");"
        ' CustomerId is set before the insert runs, so it already holds the new code even when the
        ' insert then fails.
        CustomerId = CStr(CInt(CustomerCode) + 1)
        cmd = New System.Data.OleDb.OleDbCommand(SqlText, Conn)
        ' The connection is opened here and closed on both the failure path and the success path,
        ' so the method leaves Conn closed either way.
        Conn.Open()

        Try
            cmdresults = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Return ""
        End Try
        Conn.Close()
        Return CustomerId
    End Function

    ''' <summary>
    ''' Title-cases what was typed, for example "john smith" becomes "John Smith", then decides
    ''' whether the name is new and may need saving.
    ''' </summary>
    Private Sub ComboBoxReceiveFrom_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxReceiveFrom.LostFocus
        ComboBoxReceiveFrom.Text = System.Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ComboBoxReceiveFrom.Text)
        Dim newValue As String = Trim(ComboBoxReceiveFrom.Text)
        If newValue = "" Then
            Exit Sub
        End If
        ' MR receipts never add or look up list entries here.
        If TextBoxReceiptSampleID.Text = "MR" Then
            Exit Sub
        End If
        ' FindString matches list items that start with the text, ignoring case, so typing "Jo"
        ' counts as existing when "John Smith" is listed. EC is left out because passenger names
        ' are always typed.
        If TextBoxReceiptSampleID.Text <> "EC" And Me.ComboBoxReceiveFrom.FindString(newValue) < 0 Then
            If MessageBox.Show("New list value, Do you want to save this?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            ' Only OC inserts a row and builds a new list query. In any other case the query that
            ' runs next is whatever SqlText already holds.
            If TextBoxReceiptSampleID.Text = "OC" Then
                InsertNewCustomer(newValue)
                SqlText = "SELECT CUSTOMER_CODE as Code, CUSTOMER_NAME as Name FROM CUSTOMER;"
            End If

            cmd = New System.Data.OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("ReceiveFrom") IsNot Nothing Then ds.Tables("ReceiveFrom").Clear()
            da.Fill(ds, "ReceiveFrom")
            ' The combo is refilled from the Name column only for OC, and only if the reloaded
            ' table has rows.
            If TextBoxReceiptSampleID.Text = "OC" And ds.Tables("ReceiveFrom").Rows.Count > 0 Then
                PopulateCombo(Me.ComboBoxReceiveFrom, ds, "ReceiveFrom", "Name")
            End If
            ' The title-cased text is written back because refilling the list can replace the
            ' combo's text.
            ComboBoxReceiveFrom.Text = newValue
        End If
    End Sub

    ''' <summary>
    ''' Turns a typed code into a name from the table that matches the sample ID: customers for OC,
    ''' passengers for EC, and agencies for AD and every other value.
    ''' </summary>
    Private Sub TextBoxCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxCode.TextChanged
        ' Quotes are doubled so a code containing an apostrophe still forms a valid string
        ' literal.
        Dim safeCode As String = Replace(TextBoxCode.Text, "'", "''")
        If TextBoxReceiptSampleID.Text = "OC" Then
            Me.ComboBoxReceiveFrom.Text = GetSingleData("Customer", "Name", "select CUSTOMER_NAME as Name from Customer Where CUSTOMER_CODE='" & safeCode & "'")
        ElseIf TextBoxReceiptSampleID.Text = "EC" Then
            Me.ComboBoxReceiveFrom.Text = GetSingleData("Airline_Passenger", "Name", "select PASSENGER_NAME as Name from Airline_Passenger Where PASSENGER_CODE='" & safeCode & "'")
        ElseIf TextBoxReceiptSampleID.Text = "AD" Then
            Me.ComboBoxReceiveFrom.Text = GetSingleData("Airline_Agency", "Name", "select AGENCY_NAME as Name from Airline_Agency Where AGENCY_CODE='" & safeCode & "'")
        Else
            Me.ComboBoxReceiveFrom.Text = GetSingleData("Airline_Agency", "Name", "select AGENCY_NAME as Name from Airline_Agency Where AGENCY_CODE='" & safeCode & "'")
        End If
    End Sub

    Private Sub TextBoxExcessWeight_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxExcessWeight.TextChanged
        ' Weight, main origin and main destination changes all recompute every leg, because
        ' setDueAmount has no per-leg entry point.
        setDueAmount()
    End Sub

    Private Sub ComboBoxORG_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxORG.TextChanged
        setDueAmount()
    End Sub

    Private Sub ComboBoxDEST_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxDEST.TextChanged
        setDueAmount()
    End Sub

    Private Sub ComboBoxFlightCon1ORG_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        setDueAmount()
    End Sub

    Private Sub ComboBoxFlightCon1DEST_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        setDueAmount()
    End Sub

    Private Sub ComboBoxFlightCon2ORG_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        setDueAmount()
    End Sub

    Private Sub ComboBoxFlightCon2DEST_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        setDueAmount()
    End Sub

    ''' <summary>
    ''' Prices each leg as weight times the per-kg rate of the first rate row matching that leg's
    ''' flight number, origin and destination, then sums the three legs into LabelDueAmount.
    ''' </summary>
    Private Sub setDueAmount()
        ' The rate is AmtPerExcessWeight divided by PerKg; for example 500 per 20 kg gives 25 per
        ' kg, and 12 kg then gives 300. Val turns an empty or non-numeric weight or rate into 0,
        ' so that leg shows 0.
        LabelFlightDueAmount.Text = Val(TextBoxExcessWeight.Text) * Val(GetSingleData("Airline_ExcessBaggageRates", "AmtPerUnitExcessWeight", "Select top 1 [AmtPerExcessWeight]/[PerKg] as AmtPerUnitExcessWeight from [Airline_ExcessBaggageRates] Where FlightNo='" & Replace(TextBoxFlightNo.Text, "'", "''") & "' and [ORG]='" & Replace(ComboBoxORG.Text, "'", "''") & "' and [DEST]='" & Replace(ComboBoxDEST.Text, "'", "''") & "'"))
        ' The first connecting leg uses the same excess weight as the main flight, with its own
        ' flight number and route.
        LabelFlightCon1DueAmount.Text = Val(TextBoxExcessWeight.Text) * Val(GetSingleData("Airline_ExcessBaggageRates", "AmtPerUnitExcessWeight", "Select top 1 [AmtPerExcessWeight]/[PerKg] as AmtPerUnitExcessWeight from [Airline_ExcessBaggageRates] Where FlightNo='" & Replace(TextBoxFlightCon1.Text, "'", "''") & "' and [ORG]='" & Replace(ComboBoxFlightCon1ORG.Text, "'", "''") & "' and [DEST]='" & Replace(ComboBoxFlightCon1DEST.Text, "'", "''") & "'"))
        LabelFlightCon2DueAmount.Text = Val(TextBoxExcessWeight.Text) * Val(GetSingleData("Airline_ExcessBaggageRates", "AmtPerUnitExcessWeight", "Select top 1 [AmtPerExcessWeight]/[PerKg] as AmtPerUnitExcessWeight from [Airline_ExcessBaggageRates] Where FlightNo='" & Replace(TextBoxFlightCon2.Text, "'", "''") & "' and [ORG]='" & Replace(ComboBoxFlightCon2ORG.Text, "'", "''") & "' and [DEST]='" & Replace(ComboBoxFlightCon2DEST.Text, "'", "''") & "'"))
        ' The total is read back from the three labels with Val and added; a leg with no matching
        ' rate row adds 0.
        LabelDueAmount.Text = Val(LabelFlightDueAmount.Text) + Val(LabelFlightCon1DueAmount.Text) + Val(LabelFlightCon2DueAmount.Text)
    End Sub
End Class
