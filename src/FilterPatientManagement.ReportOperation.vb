Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class FilterPatientManagement
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the query for the report named by the form's Text. It binds the rows to the matching
    ''' .rpt, its sub-reports and its parameters. It then shows the result in a maximized MDI child
    ''' when OperationType is "Show", or writes a PDF for any other value. Text is the only
    ''' selector, and every step compares it with exact titles, so renaming a title means changing
    ''' every line that names it.
    ''' </summary>
    Private Sub ReportOperation(ByVal FromDatetime As Date, ByVal ToDateTime As Date, Optional ByVal OperationType As String = "Show")
        ' At least one grid row is needed before any report runs; with none, the method only shows
        ' a message.
        If DataGridView1.Rows.Count < 1 Then
            ' Runs before the wait cursor is set and before ds.Tables.Clear(), so leaving here
            ' needs no cursor reset. The DataSet and SqlText keep whatever the previous run left
            ' in them, and no query is sent.
            MessageBox.Show("No Report To Show.")
            Exit Sub
        End If
        ' End stops the whole application at once, not just this screen, so a True from FilterExit
        ' closes every open form without their closing events.
        If FilterExit() = True Then End
        ' Drops every table from the shared DataSet so each Fill below starts with a fresh table
        ' named after its target.
        ds.Tables.Clear()

        ' These lines are separate If statements, not an ElseIf chain, so every one is tested.
        ' When two lines match, the lower one wins. Each checkbox or user-type variant therefore
        ' has to stay below its base line. A title that matches no line leaves SqlText holding
        ' whatever it held before.
        If Text = "Registration Payments" Then
            ' CStr turns each Date into text in the current culture's short format, and the server
            ' must parse that text, so client and server must agree on date order. A midnight
            ' value loses its time part. The Boolean goes in as the bare word True or False.
            SqlText = "exec spPatientPayment '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'," & CBool(CheckBoxSummary.Checked)
        End If
        ' A party entry containing " (Test)" is sent without that marker, and its kind as "Test";
        ' any other entry is sent as "Consultency". Doubling single quotes keeps a name like
        ' "Children's Ward" inside the SQL literal as "Children''s Ward".
        If Text = "Service Wise Sales Report" Then SqlText = "exec spReportWiseDateWisePaymentReport '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "','" & ComboBoxParty.Text.Replace(" (Test)", "").Replace("'", "''") & "','" & IIf(ComboBoxParty.Text.IndexOf(" (Test)") > -1, "Test", "Consultency") & "'"
        ' The same ComboBoxItemName text reaches the report a second time as the parameter at
        ' index 2, without the quote doubling, so only the SQL copy is escaped. An empty combo
        ' sends '' as the third argument rather than leaving it out.
        If Text = "User Wise Sales" Then SqlText = "exec spUserWiseSale '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "','" & ComboBoxItemName.Text.Replace("'", "''") & "'"
        ' This and the next three count titles pass only the two dates, so the party, item and
        ' referral combos have no effect on their rows. None of them is named in the branch chain
        ' further down, so each gets just DateFrom, DateTo and UserName from its Else branch.
        If Text = "Service Wise Summary" Then SqlText = "exec spPatientServiceWiseSummary '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        If Text = "Number of Appointment (Service Wise)" Then SqlText = "exec spTestServiceAppointment '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        If Text = "Number of Services (Test Type Wise)" Then SqlText = "exec spTestTypeAppointment '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        ' The bare title "Number of Test" must not be confused with the longer "Number of Services
        ' (Test Type Wise)". Each comparison is an exact whole-string match, so neither title ever
        ' matches the other's line.
        If Text = "Number of Test" Then SqlText = "exec spPatientTestCount '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        ' There is no exec here. SQL Server still runs a procedure named as the first statement of
        ' a batch, so nothing may be put in front of this text.
        If Text = "Test Type Wise Services Given" Then SqlText = "spTestTypeWiseServicesGiven '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        ' Splits the party entry the same way as Service Wise Sales Report, but starts with the
        ' procedure name instead of exec, so it must stay the first statement of its batch. The
        ' report later gets the raw entry, marker included, at parameter index 2. For example,
        ' "Lab (Test)" reaches SQL as 'Lab','Test' but reaches the report as "Lab (Test)".
        If Text = "Date Wise Service, Patient Appointment and Payment Status" Then SqlText = "spDateWiseAppointmentandPayment '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "','" & ComboBoxParty.Text.Replace(" (Test)", "").Replace("'", "''") & "','" & IIf(ComboBoxParty.Text.IndexOf(" (Test)") > -1, "Test", "Consultency") & "'"
        ' Both referral titles send the identical call, so they return the same rows and differ
        ' only in the .rpt loaded for each. Both pass through the Else branch and then the shared
        ' block after the chain, which adds Company and sets the dates and user again.
        If Text = "Patient Referred By (Details)" Then SqlText = "spPatientReferrence '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "','" & ComboBoxPatientReferredBy.Text.Replace("'", "''") & "'"
        If Text = "Patient Referred By" Then SqlText = "spPatientReferrence '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "','" & ComboBoxPatientReferredBy.Text.Replace("'", "''") & "'"
        ' The plain expenses title sends two arguments, and the user-wise title below adds the
        ' item combo as a third. Both load the same expenses .rpt, so the only difference the
        ' report sees is in the rows the procedure returns for that extra argument.
        If Text = "Patient Management Expenses" Then SqlText = "spPatientManagementExpenses '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        If Text = "Patient Management Expenses (User wise)" Then SqlText = "spPatientManagementExpenses '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "','" & ComboBoxItemName.Text.Replace("'", "''") & "'"
        ' Both "Top" reports call one procedure that differs by its last argument and share one
        ' .rpt at 153.
        If Text = "Top Doctor Payments" Then SqlText = "spTopPayments '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "','Doctor'"
        ' The last argument is the literal 'Care of', space included, where the line above sends
        ' 'Doctor'. Both titles then take DateFrom, DateTo and UserName from the Else branch,
        ' since neither is named in the branch chain.
        If Text = "Top Care of Payments" Then SqlText = "spTopPayments '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "','Care of'"
        ' This is the only query with no arguments, so the chosen dates do not limit its rows. The
        ' Else branch still passes DateFrom and DateTo to the report, and the block after the
        ' chain adds CompanyTitle and sets UserName a second time.
        If Text = "Patient Services" Then SqlText = "spServiceSetup"
        ' The three reference reports run the same call and differ only in the .rpt loaded at
        ' 154–156.
        If Text = "Doctor Reference" Then SqlText = "exec spPatientRegistration '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        ' The three reference titles and Registration Summary each send this same two-date call on
        ' their own line. Editing one line changes only that title's rows, so a change meant for
        ' all four has to be made four times.
        If Text = "CareOf Reference" Then SqlText = "exec spPatientRegistration '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        If Text = "Marketing Reference" Then SqlText = "exec spPatientRegistration '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        ' The third argument goes in as a quoted string. The two Dues titles each use their own
        ' value here and switch to another value when All User is ticked just below. They share
        ' one .rpt for each checkbox state and both receive "True" at parameter index 2.
        If Text = "Registration Dues Only" Then SqlText = "exec spPatientRegistration '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "','5'"
        If Text = "General Patient Dues Only" Then SqlText = "exec spPatientRegistration '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "','51'"
        ' This line follows the base line, so ticking All User replaces the value the base line
        ' has just set. If the two lines were swapped, the checkbox would have no effect. Without
        ' All User the condition is False, and SqlText keeps the base value.
        If Text = "Registration Dues Only" And CheckBoxAllUser.Checked = True Then SqlText = "exec spPatientRegistration '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "','6'"
        If Text = "General Patient Dues Only" And CheckBoxAllUser.Checked = True Then SqlText = "exec spPatientRegistration '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "','61'"
        ' Sends '10' as the third argument. The Summary line below discards this call and uses a
        ' direct select over registration and patient instead, which pairs with the Summary .rpt
        ' loaded later in the same way.
        If Text = "Registration Union Wise" Then SqlText = "exec spPatientRegistration '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "','10'"
        ' With Summary checked, the procedure call above is replaced by a plain select. The range
        ' is inclusive at both ends (>= and <=), so a ToDateTime at midnight leaves out later
        ' entries on that day.
        If Text = "Registration Union Wise" And CheckBoxSummary.Checked Then SqlText = "select * from registration r inner join patient p on r.PatientID=p.PatientId where r.EntryOn>='" & CStr(FromDatetime) & "' and r.EntryOn<='" & CStr(ToDateTime) & "'"

        ' Two titles joined by Or share this call. Both later receive "False" at parameter index
        ' 2, and they differ only in the .rpt loaded for each.
        If Text = "Patient Registration" Or Text = "Registration Discount Report" Then SqlText = "exec spPatientRegistration '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        If Text = "Registration Summary" Then SqlText = "exec spPatientRegistration '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        ' The day's registrations as Registration Summary lists them; the range goes in as the two
        ' ? values added before the fill.
        If Text = "Daily Registration Report" Then SqlText = "exec spPatientRegistration ?,?"
        ' Passes '7' as the third argument. This title gets DateFrom, DateTo and UserName from the
        ' Else branch, and then Company from the shared block after the chain.
        If Text = "Patient Registration Edit" Then SqlText = "exec spPatientRegistration '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "','7'"
        ' Named arguments bind by name, so their order here does not matter. @TrackNumber goes in
        ' as '' on every run. @ReportOption is what separates the accommodation titles, from 0
        ' here up to 4 for IPD Patient Total Bill.
        If Text = "Patient Accommodation Details" Then SqlText = "exec spPatientAccommodationRecords @DateFrom='" & CStr(FromDatetime) & "',@DateTo='" & CStr(ToDateTime) & "',@TrackNumber='',@ReportOption=0"
        If Text = "Patient Accommodation Payments" Then SqlText = "exec spAccommodationPayments @DateFrom='" & CStr(FromDatetime) & "',@DateTo='" & CStr(ToDateTime) & "'"
        If Text = "Patient Accommodation and Other Charge" Then SqlText = "exec spPatientAccommodationRecords @DateFrom='" & CStr(FromDatetime) & "',@DateTo='" & CStr(ToDateTime) & "',@TrackNumber='',@ReportOption=1"
        ' Uses the same ReportOption as "Patient Accommodation and Other Charge"; only the .rpt at
        ' 177 differs.
        If Text = "Patient Accommodation Department Wise" Then SqlText = "exec spPatientAccommodationRecords @DateFrom='" & CStr(FromDatetime) & "',@DateTo='" & CStr(ToDateTime) & "',@TrackNumber='',@ReportOption=1"
        ' Brackets only quote the procedure name, so [spAnalysisPatientPayment] names the same
        ' procedure as the unbracketed form.
        If Text = "Analysis Patient Payment" Then SqlText = "exec [spAnalysisPatientPayment] @DateFrom='" & CStr(FromDatetime) & "',@DateTo='" & CStr(ToDateTime) & "'"
        ' The two pathological titles differ only in @Option, 1 or 2, and load the same .rpt. What
        ' each one shows therefore depends only on the rows the procedure returns for that option.
        If Text = "Patient Pathological Data 1" Then SqlText = "exec [spPatientPathologicalData] @DateFrom='" & CStr(FromDatetime) & "',@DateTo='" & CStr(ToDateTime) & "', @Option=1"
        If Text = "Patient Pathological Data 2" Then SqlText = "exec [spPatientPathologicalData] @DateFrom='" & CStr(FromDatetime) & "',@DateTo='" & CStr(ToDateTime) & "', @Option=2"
        ' CStr on text that is already a String returns it unchanged. The Replace still doubles
        ' single quotes, so a department name stays inside its literal. Both titles share this
        ' call and differ only in their .rpt.
        If Text = "Department wise Registration Services" Or Text = "Department Registration Services (Group Wise)" Then SqlText = "exec [spDepartmentServices] @DateFrom='" & CStr(FromDatetime) & "',@DateTo='" & CStr(ToDateTime) & "', @Department='" & CStr(ComboBoxParty.Text).Replace("'", "''") & "'"
        If Text = "Department Wise Services With Test Result" Then SqlText = "exec [spDepartmentServicesWithTestResult] @DateFrom='" & CStr(FromDatetime) & "',@DateTo='" & CStr(ToDateTime) & "', @Department='" & CStr(ComboBoxParty.Text).Replace("'", "''") & "'"
        ' A positional call with two fixed numbers ahead of the department text, so the
        ' procedure's parameter order decides what each value binds to. The department combo is
        ' the fifth argument.
        If Text = "Department Lab Work Sheet" Then SqlText = "exec spPatientSearch '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "',98,0,'" & CStr(ComboBoxParty.Text).Replace("'", "''") & "'"

        ' Concatenating a Date with & converts it the same way CStr does, so the text matches the
        ' other lines.
        If Text = "Patient Discount Report" Then SqlText = "exec spPatientDiscount @DateFrom='" & FromDatetime & "',@DateTo='" & ToDateTime & "'"
        ' Calls the same procedure as the department titles but leaves out @Department. This call
        ' therefore relies on that parameter having a default in the procedure. The report later
        ' receives the Summary checkbox as a parameter of its own.
        If Text = "Service Wise Registration" Then SqlText = "exec [spDepartmentServices] @DateFrom='" & CStr(FromDatetime) & "',@DateTo='" & CStr(ToDateTime) & "'"
        If Text = "Patient Non-Generated Reports" Then SqlText = "exec [spPatientNonGeneratedReports] @DateFrom='" & CStr(FromDatetime) & "',@DateTo='" & CStr(ToDateTime) & "'"
        ' The main table for the Income Statement. After the .rpt loads, ten more sub-report
        ' queries run, and each reads the same range directly from its own table.
        If Text = "Income Statement Patient Management" Then SqlText = "exec [spIncomeStatementPatientManagement] @DateFrom='" & CStr(FromDatetime) & "',@DateTo='" & CStr(ToDateTime) & "'"
        ' The three monthly statements read only FromDatetime; ToDateTime plays no part in their
        ' query.
        If Text = "Monthly Income Statement" Then SqlText = "exec spMonthlyIncomeStatement @DateFrom='" & CStr(FromDatetime) & "',@AreaCover=0"
        ' The three monthly titles share one procedure and one .rpt and differ only in @AreaCover:
        ' 0, 1 or 2. Later they receive only UserName and landscape orientation.
        If Text = "Monthly Income Statement - Hospital" Then SqlText = "exec spMonthlyIncomeStatement @DateFrom='" & CStr(FromDatetime) & "',@AreaCover=1"
        If Text = "Monthly Income Statement - All" Then SqlText = "exec spMonthlyIncomeStatement @DateFrom='" & CStr(FromDatetime) & "',@AreaCover=2"

        ' The third argument is an empty string, so the procedure receives '' and not NULL.
        If Text = "Doctor Appointment" Then SqlText = "exec spDoctorAppointment '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "',''"

        If Text = "Analysis Number of Patient" Then SqlText = "exec spAnalysisNumberofPatient '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        ' Here the Boolean goes in bare, as True or False with no quotes. The Department Wise
        ' title below calls the same procedure with only two arguments, so that call relies on the
        ' procedure defaulting the third.
        If Text = "Charge Collection Book" Then SqlText = "exec spPatientChargeCollection '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'," & CBool(CheckBoxSummary.Checked)

        ' The Distribution Book uses its own procedure but loads the same ChargeCollection .rpt as
        ' the Collection Book. Later it receives "Distribution Book" as BookType, which is the
        ' only parameter value that differs between the two.
        If Text = "Charge Distribution Book" Then SqlText = "exec spPatientChargeDistribution '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        If Text = "Charge Collection Department Wise" Then SqlText = "exec spPatientChargeCollection '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        ' Both health-card titles run this call and load one .rpt. The ReportType parameter set
        ' later, 1 or 2, is the only thing that separates them.
        If Text = "PMS Health Card With CareOf" Or Text = "PMS Health Card With CareOf by Card Type" Then SqlText = "exec spPatientHealthCardWithCareOf '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        ' The three Fund In reports read the range's rows of their own table, as the Income
        ' Statement's Fund In sub-reports do; the range goes in as the two ? values added before
        ' the fill.
        If Text = "PMS CareOf Fund In" Then SqlText = "SELECT [FundFor],[FundReceiveDate],[FundBy],[Address],[CashAmount],[ChequeAmount],[ChequeDetails],[Note],[EntryBy],[EntryOn] FROM [PatientFundInCareOf] where FundReceiveDate>=? and FundReceiveDate<=?"
        ' FundBy is built from a scalar subquery, so that subquery must find at most one Patient
        ' row per FundBy. The Income Statement's Fund In sub-report sends the same select text,
        ' with the dates written into it instead of ? markers.
        If Text = "PMS Patient Fund In" Then SqlText = "SELECT [FundFor],[FundReceiveDate],[FundBy]+' ('+(select PatientName from Patient Where Patient.PatientID=[PatientFundInPatient].[FundBy])+')' as [FundBy],[Address],[CashAmount],[ChequeAmount],[ChequeDetails],[Note],[EntryBy],[EntryOn] FROM [PatientFundInPatient] where FundReceiveDate>=? and FundReceiveDate<=?"
        If Text = "PMS Miscellaneous Fund In" Then SqlText = "SELECT [FundFor],[FundReceiveDate],[FundBy],[Address],[CashAmount],[ChequeAmount],[ChequeDetails],[Note],[EntryBy],[EntryOn] FROM [PatientFundInMiscellaneous] where FundReceiveDate>=? and FundReceiveDate<=?"
        If Text = "PMS Service Type Wise Registration" Then SqlText = "exec spPatientServiceTypeServices '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        If Text = "PMS Diagnostic Report Records" Then SqlText = "exec spPatientGenerateReport '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        ' An empty third argument followed by a number. The number is 1 here, 3 when Summary is
        ' ticked just below, and 4 for Health Services Record, all sent to the same procedure.
        If Text = "PMS Service Type Wise Registration Payment" Then SqlText = "exec spPatientRegistrationPaymentOnServiceType '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "','',1"
        ' This line follows the base line, so ticking Summary overrides it. The Summary .rpt
        ' loaded further down follows the same order.
        If Text = "PMS Service Type Wise Registration Payment" And CheckBoxSummary.Checked = True Then SqlText = "exec spPatientRegistrationPaymentOnServiceType '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "','',3"

        ' Uses option 4 of the same procedure. This title gets DateFrom, DateTo and UserName from
        ' the Else branch, and then Company from the shared block after the chain.
        If Text = "Health Services Record" Then SqlText = "exec spPatientRegistrationPaymentOnServiceType '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "','',4"

        ' Three commission titles share one call, and each loads its own .rpt. So the rows are
        ' identical, and only the layout separates the area, summary and service-group views.
        If Text = "PMS Careof Commission Area Wise" Or Text = "PMS Careof Commission Summary Area Wise" Or Text = "PMS Careof Commission Service Group Wise" Then SqlText = "exec spPatientRFCareOfAreaWise '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        ' The IPD variants call a different procedure and add an empty third argument. The two
        ' titles load separate .rpt files.
        If Text = "PMS Careof IPD Commission Area Wise" Or Text = "PMS Careof IPD Commission Summary Area Wise" Then SqlText = "exec spPatientRFCareofIPD '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "',''"
        If Text = "PMS Careof Commission Area Wise On NetBill" Or Text = "PMS Careof Commission Summary Area Wise On NetBill" Or Text = "PMS Careof Commission Service Group Wise On NetBill" Then SqlText = "exec spPatientRFCareOfAreaWiseOnNetBill '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        ' Runs with no user argument for every user type, unlike the Revenue & Expense and Payment
        ' and Refund titles below.
        If Text = "User Wise Bill Receive and Discount" Then SqlText = "exec spPatientRegistrationPayments '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        If Text = "User Wise Revenue & Expense" Then SqlText = "exec spPMSUserWiseRevenueExpense '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        ' For any UserType other than "Administrator", this line overrides the one above and
        ' passes the signed-in UserName as a third argument, with quotes doubled. An Administrator
        ' keeps the two-argument call.
        If Text = "User Wise Revenue & Expense" And UserType <> "Administrator" Then SqlText = "exec spPMSUserWiseRevenueExpense '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "','" & UserName.Replace("'", "''") & "'"
        ' The third argument is the bare number 3, not a quoted string as in most other
        ' spPatientRegistration calls.
        If Text = "PMS Package Registration Report" Then SqlText = "exec spPatientRegistration '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "',3"
        If Text = "PMS Registration Payment and Refund" Then SqlText = "exec spPatientPaymentAndRefund '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        If Text = "PMS Registration Payment and Refund" And UserType <> "Administrator" Then SqlText = "exec spPatientPaymentAndRefund '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "','" & UserName.Replace("'", "''") & "'"
        ' The Evening title adds a fourth argument, 1, and sends an empty name for Administrators.
        ' The next line puts the user's name in that place for anyone else. Both Payment and
        ' Refund titles load one .rpt.
        If Text = "PMS Registration Payment and Refund Evening" Then SqlText = "exec spPatientPaymentAndRefund '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "','',1"
        If Text = "PMS Registration Payment and Refund Evening" And UserType <> "Administrator" Then SqlText = "exec spPatientPaymentAndRefund '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "','" & UserName.Replace("'", "''") & "',1"
        ' Unlike the user-dependent payment titles, this call always sends @Administrator=1 and
        ' the same fixed @EntryBy, whatever UserType holds. @TrackNo, @ID and @ReceiptNumber go in
        ' empty.
        If Text = "PMS Refund" Then SqlText = "Exec PMS_spRecords @RecordName='PMS_PatientRefund', @DateFrom='" & CStr(FromDatetime) & "', @DateTo='" & CStr(ToDateTime) & "', @Administrator=1, @EntryBy='Asd', @TrackNo='', @ID='', @ReceiptNumber=''"
        If Text = "PMS Test Report Generated" Then SqlText = "exec spPatientTestList '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        ' The two generated-report titles share one procedure. The Service title adds 'Service' as
        ' a third argument and loads its own .rpt.
        If Text = "PMS Service Report Generated" Then SqlText = "exec spPatientTestList '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "','Service'"
        If Text = "Accommodation Item Charge Type Bill" Then SqlText = "exec spPatientAccommodationRecords @DateFrom='" & CStr(FromDatetime) & "',@DateTo='" & CStr(ToDateTime) & "',@TrackNumber='',@ReportOption=2"
        ' Options 2, 3 and 4 of the accommodation procedure each load their own .rpt. The Medicine
        ' Bill and Total Bill titles also get CompanyTitle in a branch below.
        If Text = "PMS IPD Patient Medicine Bill Report" Then SqlText = "exec spPatientAccommodationRecords @DateFrom='" & CStr(FromDatetime) & "',@DateTo='" & CStr(ToDateTime) & "',@TrackNumber='',@ReportOption=3"
        If Text = "IPD Patient Total Bill" Then SqlText = "exec spPatientAccommodationRecords @DateFrom='" & CStr(FromDatetime) & "',@DateTo='" & CStr(ToDateTime) & "',@TrackNumber='',@ReportOption=4"
        ' Positional arguments, unlike the named ones above for the same procedure, so they bind
        ' by the procedure's declared parameter order.
        If Text = "IPD Income Item Wise" Then SqlText = "exec spPatientAccommodationRecords '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "','',5"
        ' Same procedure as Registration Payments, but with two trailing numbers instead of the
        ' Summary flag. Due Payment History below sends 0,1 where this line sends 0,2.
        If Text = "Hospital Revenue" Then SqlText = "exec [spPatientPayment] '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "',0,2"
        ' Ledger, Cash Book and Bank Book each call their own procedure, yet all three load the
        ' General Ledger .rpt. Each procedure therefore has to return the columns that .rpt was
        ' designed against.
        If Text = "Patient Management Accounts Ledger" Then SqlText = "exec [spPMSJournal] '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        If Text = "Patient Management Receipt & Payment" Then SqlText = "exec [spPMSReceiptPayments] '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        If Text = "Patient Management Cash Book" Then SqlText = "exec [spPMSCashBook] '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        If Text = "Patient Management Bank Book" Then SqlText = "exec [spPMSBankBook] '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        If Text = "PMS Service Void" Then SqlText = "exec [spPMSVoid] '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        If Text = "PMS Registration By Age Group" Then SqlText = "exec [spPatientRegistrationByAgeGroup] '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        ' The Evening title has its own procedure but shares the age-group .rpt with the base
        ' title.
        If Text = "PMS Registration By Age Group Evening" Then SqlText = "exec [spPatientRegistrationByAgeGroupEvening] '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
        ' Sends '4' as the third argument. This title later also receives the Summary checkbox as
        ' a report parameter.
        If Text = "Patient B2B Registration" Then SqlText = "exec spPatientRegistration '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "','4'"
        ' cast(left(PatientTrackAge,3) as int) needs the first three characters to form an
        ' integer. For example, "32 Y…" gives "32 ", which is 32, while a letter in those three
        ' characters fails the whole query. The DeathDate subquery needs at most one death record
        ' per patient.
        If Text = "PMS Test Wise Report" Then SqlText = "select TestCode, (select TEST_TITLE_DISPLAY from TEstsetup where TEST_CODE=t.TestCode) as TestName, r.TrackNumber, TrackDate, PatientName,cast(left(PatientTrackAge,3) as int) as PatientAge,PatientSex, EstimatedValue, EstimatedValue2, t.Remarks, PatientRegistrationType,Ward, bed, cabin, PatientCity, (Select top 1 DischargeTime from PatientDischarge d Where d.TrackNumber=R.TrackNumber) as DischargeTime, (Select DeathDate from PatientDeathRecord d Where d.PatientID=r.PatientID) as DeathDate from TestResult t left outer join Registration r on t.TrackNumber=r.TrackNumber left outer join Patient p on r.PatientID=p.PatientId where r.TrackDate>='" + CStr(FromDatetime) + "' and r.TrackDate<='" + CStr(ToDateTime) + "'"
        If Text = "PMS Due Payment History" Then SqlText = "exec [spPatientPayment] '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "',0,1"
        ' Three OPD lines, with the most specific last. The base sends '111'. With Summary it
        ' sends '113' plus the user's name. With Summary and All User it sends '112' and no name.
        ' All User without Summary leaves the base call in place.
        If Text = "OPD Registration" Then SqlText = "exec [spPatientRegistration] '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "','111'"
        If Text = "OPD Registration" And CheckBoxSummary.Checked = True Then SqlText = "exec [spPatientRegistration] '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "','113','" & UserName.Replace("'", "''") & "'"
        If Text = "OPD Registration" And CheckBoxSummary.Checked = True And CheckBoxAllUser.Checked = True Then SqlText = "exec [spPatientRegistration] '" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "','112'"
        ' The DeathDate subquery has no top 1, so each patient may have at most one
        ' PatientDeathRecord row, or the query fails.
        If Text = "Patient Billing Type Registration" Then SqlText = "Select *, dbo.getYearMonthDayAge(PatientTrackAge) as PatientTrackAge1, (Select top 1 DischargeTime from PatientDischarge d Where d.TrackNumber=R.TrackNumber) as DischargeTime, (Select DeathDate from PatientDeathRecord d Where d.PatientID=r.PatientID) as DeathDate from AccommodationAllocation aa inner join Registration r on aa.TrackNumber=r.TrackNumber inner join Patient on r.PatientID=Patient.PatientId where aa.EntryOn>='" & CStr(FromDatetime) & "' and aa.EntryOn<='" & CStr(ToDateTime) & "'"

        ' Set back to the default at 128 on a query error, and at 613 after the report step.
        Me.Cursor = Cursors.WaitCursor
        ' Only OleDbException is caught here. Any other exception type raised in this block leaves
        ' the method without reaching the cursor reset.
        Try

            ' cmd, da, ds and Conn are form-level fields shared by every query in this method.
            ' Each query builds a new command on the same connection and gives it to the one
            ' adapter, so the adapter always runs the most recent cmd.
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            ' OleDb ignores the names given here and binds each ? by position. So the first value
            ' added, FromDatetime, fills the first ? and ToDateTime fills the second. Swapping the
            ' two calls would swap the bounds.
            If Text = "Daily Registration Report" Or Text = "PMS CareOf Fund In" Or Text = "PMS Patient Fund In" Or Text = "PMS Miscellaneous Fund In" Then cmd.Parameters.AddWithValue("@DateFrom", FromDatetime) : cmd.Parameters.AddWithValue("@DateTo", ToDateTime)
            da.SelectCommand = cmd
            ' Val reads the leading number and ignores the rest, so "30s" gives 30 seconds. Text
            ' with no leading digits gives 0, which ADO.NET treats as no time limit at all; a
            ' negative number makes the assignment throw. The same conversion repeats before every
            ' Fill below.
            cmd.CommandTimeout = Val(TextBoxQueryTimeOut.Text)
            ' Fill adds rows to any table that already has the name, so a leftover table is
            ' emptied first. Otherwise the report would show the earlier run's rows as well. Every
            ' later Fill repeats this pattern for its own table name.
            If ds.Tables("Reports") IsNot Nothing Then
                ds.Tables("Reports").Clear()
            End If
            ' The adapter opens Conn for the fill if it is closed and leaves it as it found it.
            da.Fill(ds, "Reports")
        Catch ex As OleDb.OleDbException
            ' Exit Sub skips the reset at the end of the method, so the cursor is restored here.
            Me.Cursor = Cursors.Default
            ' Shows only the provider's message, such as a syntax or timeout error, and stops. No
            ' ReportDocument has been created at this point.
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try


        Try
            ' A new ReportDocument is made on every run, so nothing loaded or set by an earlier
            ' run carries over. Everything from here to the export is in one Try, so the first
            ' failure skips the rest and lands in the final Catch.
            Dim Reportdoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' Like the SQL lines, these are independent Ifs. A later Load replaces an earlier one
            ' on the same document, so the Summary, AllUser and checkbox variants (138, 163, 166,
            ' 170, 203) must stay below their base line. Every title that reaches this point needs
            ' one line here that loads its .rpt.
            If Text = "Daily Registration Report" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSDailyPayment.rpt")
            ' "Daily Registration Report" loads the daily payment layout. Its data came from the
            ' only main query with ? markers.
            If Text = "Registration Payments" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSRegistrationPayments.rpt")
            ' With Summary ticked, this Load replaces the one above, matching the Boolean the
            ' query sent. It also selects the Else part of the Registration Payments branch below,
            ' which sets no sub-reports.
            If Text = "Registration Payments" And CheckBoxSummary.Checked Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSRegistrationPaymentsSummary.rpt")

            If Text = "Service Wise Sales Report" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSServiceWiseSalesReport.rpt")
            If Text = "User Wise Sales" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSUserWisePayment.rpt")
            If Text = "Service Wise Summary" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSServiceWiseSummery.rpt")
            If Text = "Number of Appointment (Service Wise)" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSServiceWiseAppoints.rpt")
            If Text = "Number of Services (Test Type Wise)" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSTestTypeAppointment.rpt")
            If Text = "Number of Test" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSNumberofTest.rpt")
            If Text = "Test Type Wise Services Given" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSTestTypeWiseServicesGiven.rpt")
            If Text = "Date Wise Service, Patient Appointment and Payment Status" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSDateWiseAppointmentPayment.rpt")
            If Text = "Patient Referred By (Details)" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSPatientReferredByDetails.rpt")
            If Text = "Patient Referred By" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSPatientReferredBy.rpt")
            If Text = "Patient Services" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSPatientServices.rpt")
            If Text = "Patient Management Expenses" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSPatientManagementExpenses.rpt")
            If Text = "Patient Management Expenses (User wise)" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSPatientManagementExpenses.rpt")
            ' Both Top titles load one .rpt. The 'Doctor' or 'Care of' argument in their query is
            ' the only difference between them.
            If Text = "Top Doctor Payments" Or Text = "Top Care of Payments" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSTopOrderPaymentsOrDue.rpt")
            If Text = "Doctor Reference" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSDoctorReference.rpt")
            If Text = "Marketing Reference" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSMarketingReference.rpt")
            If Text = "CareOf Reference" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSCareOfReference.rpt")
            If Text = "PMS Test Wise Report" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSTestWiseReport.rpt")
            If Text = "PMS Due Payment History" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSDuePaymentHistory.rpt")


            ' Loads the shared Dues .rpt for either title. The next line swaps in the All variant
            ' when All User is ticked, mirroring the SQL lines that switch the third argument.
            If Text = "Registration Dues Only" Or Text = "General Patient Dues Only" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSRegistrationDuesOnly.rpt")

            If (Text = "Registration Dues Only" Or Text = "General Patient Dues Only") And CheckBoxAllUser.Checked Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSRegistrationDuesOnlyAll.rpt")

            If Text = "Registration Union Wise" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSRegistrationUnionWise.rpt")
            ' With Summary ticked, this layout receives the plain select over registration and
            ' patient, not the procedure's rows. Its fields must therefore match that select's
            ' columns.
            If Text = "Registration Union Wise" And CheckBoxSummary.Checked Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSRegistrationUnionWiseSummary.rpt")

            ' Patient Registration and Registration Discount Report share one query but load
            ' different .rpt files, here and a few lines below.
            If Text = "Patient Registration" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSRegistration.rpt")
            If Text = "OPD Registration" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMS_OPD_Registration.rpt")
            ' Summary swaps in the summary .rpt whether or not All User is ticked. So both the
            ' '113' and the '112' query feed this one layout.
            If Text = "OPD Registration" And CheckBoxSummary.Checked Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMS_OPD_Registration_Summary.rpt")


            If Text = "Registration Discount Report" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSRegistrationDiscount.rpt")
            If Text = "Patient Accommodation Details" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSPatientAccommodationDetails.rpt")
            If Text = "Patient Accommodation Payments" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSAccommodationPayment.rpt")
            If Text = "Patient Accommodation and Other Charge" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSAccommodationOtherCharge.rpt")
            If Text = "Patient Accommodation Department Wise" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSAccommodationDepartmentWise.rpt")
            If Text = "Registration Summary" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSRegistrationSummary.rpt")
            If Text = "Analysis Patient Payment" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSAnalysisPatientPayment.rpt")
            ' One .rpt serves both pathological options.
            If Text = "Patient Pathological Data 1" Or Text = "Patient Pathological Data 2" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSPathologicalData.rpt")
            If Text = "Department wise Registration Services" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSDepartmentServices.rpt")
            If Text = "Department Wise Services With Test Result" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSDepartmentServicesWithResult.rpt")
            If Text = "Department Lab Work Sheet" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSDepartmentLabWorkSheet.rpt")
            If Text = "Department Registration Services (Group Wise)" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSDepartmentServicesGroupWise.rpt")
            If Text = "Patient Discount Report" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSPatientDiscount.rpt")
            If Text = "User Wise Bill Receive and Discount" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSPatientDiscountUserWise.rpt")
            If Text = "User Wise Revenue & Expense" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSUserWiseRevenueExpense.rpt")
            If Text = "Service Wise Registration" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSServiceWiseRegistration.rpt")
            If Text = "Patient Non-Generated Reports" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSNonGeneratedReports.rpt")
            If Text = "Income Statement Patient Management" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSIncomeStatement.rpt")
            ' All three monthly titles share this .rpt. The area choice exists only in @AreaCover.
            If Text = "Monthly Income Statement" Or Text = "Monthly Income Statement - Hospital" Or Text = "Monthly Income Statement - All" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSIncomeStatementMonthly.rpt")
            If Text = "Doctor Appointment" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSDoctorAppointment.rpt")
            If Text = "Analysis Number of Patient" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSAnalysisNumberofPatient.rpt")
            ' The Collection and Distribution Books share this layout, and BookType tells them
            ' apart.
            If Text = "Charge Collection Book" Or Text = "Charge Distribution Book" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSChargeCollection.rpt")
            If Text = "Charge Collection Department Wise" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSChargeCollectionDepartmentWise.rpt")
            If Text = "PMS CareOf Fund In" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSFundInCareOf.rpt")
            If Text = "PMS Patient Fund In" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSFundInPatient.rpt")
            If Text = "PMS Miscellaneous Fund In" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSFundInMiscellaneous.rpt")
            If Text = "PMS Health Card With CareOf" Or Text = "PMS Health Card With CareOf by Card Type" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSHealthCardWithCareOf.rpt")
            If Text = "PMS Service Type Wise Registration" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSServiceTypeWiseRegistration.rpt")
            If Text = "PMS Diagnostic Report Records" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSDiagnosticReportRecords.rpt")
            If Text = "PMS Service Type Wise Registration Payment" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSRegistrationPaymentOnServiceType.rpt")
            ' Follows the base line, so ticking Summary replaces the layout just as it replaced
            ' the query.
            If Text = "PMS Service Type Wise Registration Payment" And CheckBoxSummary.Checked = True Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSServiceTypeWiseRegistrationPaymentSummary.rpt")
            If Text = "Health Services Record" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSHealthServicesRecord.rpt")


            If Text = "PMS Careof Commission Area Wise" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSRFCareofAreaWise.rpt")
            If Text = "PMS Careof IPD Commission Area Wise" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSRFCareofAreaWiseIPD.rpt")
            If Text = "PMS Careof IPD Commission Summary Area Wise" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSRFCareofSummaryAreaWiseIPD.rpt")
            If Text = "PMS Careof Commission Summary Area Wise" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSRFCareofSummaryAreaWise.rpt")
            If Text = "PMS Careof Commission Service Group Wise" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSRFCareofServiceGroupWise.rpt")
            If Text = "PMS Careof Commission Area Wise On NetBill" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSRFCareofAreaWiseOnNetBill.rpt")
            If Text = "PMS Careof Commission Summary Area Wise On NetBill" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSRFCareofSummaryAreaWiseOnNetBill.rpt")
            If Text = "PMS Careof Commission Service Group Wise On NetBill" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSRFCareofServiceGroupWiseOnNetBill.rpt")
            If Text = "PMS Package Registration Report" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSRegistrationPackage.rpt")
            If Text = "PMS Registration Payment and Refund" Or Text = "PMS Registration Payment and Refund Evening" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSRegistrationPaymentAndRefund.rpt")
            If Text = "PMS Refund" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSRefund.rpt")
            If Text = "PMS Test Report Generated" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSTestReportGenereated.rpt")
            If Text = "PMS Service Report Generated" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSServiceReportGenereated.rpt")
            If Text = "PMS IPD Patient Medicine Bill Report" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSIPDMedicineBill.rpt")
            If Text = "IPD Patient Total Bill" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSIPDPatientTotalBill.rpt")
            If Text = "IPD Income Item Wise" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSIPDIncomeItemWise.rpt")
            If Text = "Hospital Revenue" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSHospitalRevenue.rpt")
            If Text = "Accommodation Item Charge Type Bill" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSAccommodationBillItemChargeType.rpt")
            ' Ledger, Cash Book and Bank Book share this .rpt, and Receipt & Payment loads its own
            ' on the next line. All four, plus Service Void, get DateFrom, DateTo, UserName and
            ' Company in one branch below.
            If Text = "Patient Management Accounts Ledger" Or Text = "Patient Management Cash Book" Or Text = "Patient Management Bank Book" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportGeneralLedger.rpt")
            If Text = "Patient Management Receipt & Payment" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportAlnoLiaAccountsReceiptPayments.rpt")
            If Text = "PMS Service Void" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSServiceVoid.rpt")
            ' The base and Evening age-group titles share this layout. Both also get Company from
            ' the block after the chain.
            If Text = "PMS Registration By Age Group" Or Text = "PMS Registration By Age Group Evening" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSRegistrationByAgeGroup.rpt")
            If Text = "Patient B2B Registration" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMS_B2B_Registration.rpt")
            If Text = "Patient Registration Edit" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSRegistrationEdit.rpt")
            If Text = "Patient Billing Type Registration" Then Reportdoc.Load(ResourcePath & "\Reports\CrystalReportPMSIPDRegistrationBillingType.rpt")
            ' The main table always comes from "Reports". Its column names must match the fields
            ' the .rpt was designed against.
            Reportdoc.SetDataSource(ds.Tables("Reports"))

            ' Income Statement fills ten more tables, one per sub-report. Each uses the same
            ' inclusive date range as the main query. The sub-report names at 341–352 must match
            ' the names inside the .rpt exactly.
            If Text = "Income Statement Patient Management" Then
                ' Sums Admission-type and OPD-type charges per payment master, and coalesce turns
                ' "no matching rows" into 0. This copy keeps masters with Admission > 0; the next
                ' query is identical except it keeps OPD > 0. So a master with both kinds of
                ' charge appears in both sub-reports.
                SqlText = "select * from (Select TrackNumber, coalesce((Select sum(Amount) From AccommodationPayment Where ChargeItem in (select ItemName from PatientManagementCharges where ItemChargeType='Admission') and TrackNumber=AccommodationPaymentMaster.TrackNumber),0) Admission, coalesce((Select sum(Amount) From AccommodationPayment Where ChargeItem in (select ItemName from PatientManagementCharges where ItemChargeType='OPD') and TrackNumber=AccommodationPaymentMaster.TrackNumber),0) OPD, EntryBy, EntryOn,(select PatientName from Patient where PatientID=(Select top 1 PatientID from Registration Where Registration.TrackNumber=AccommodationPaymentMaster.TrackNumber)) as PateintName, (select top 1 COMPANY_NAME from company) as COMPANY_NAME from AccommodationPaymentMaster Where EntryOn>='" + CStr(FromDatetime) + "' and EntryOn<='" + CStr(ToDateTime) + "') t Where Admission>0"

                ' Each sub-report query reuses the shared cmd and da and fills its own table name,
                ' so the tables sit side by side in ds. A failure here goes to the final Catch,
                ' which shows the message, and no report appears.
                cmd = New OleDb.OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd
                cmd.CommandTimeout = Val(TextBoxQueryTimeOut.Text)
                If ds.Tables("PatientAdmissionChargeSubReports") IsNot Nothing Then
                    ds.Tables("PatientAdmissionChargeSubReports").Clear()
                End If
                da.Fill(ds, "PatientAdmissionChargeSubReports")

                ' The same text as the Admission query except for the last filter, OPD>0. A change
                ' to the inner select has to be made in both places.
                SqlText = "select * from (Select TrackNumber, coalesce((Select sum(Amount) From AccommodationPayment Where ChargeItem in (select ItemName from PatientManagementCharges where ItemChargeType='Admission') and TrackNumber=AccommodationPaymentMaster.TrackNumber),0) Admission,coalesce((Select sum(Amount) From AccommodationPayment Where ChargeItem in (select ItemName from PatientManagementCharges where ItemChargeType='OPD') and TrackNumber=AccommodationPaymentMaster.TrackNumber),0) OPD, EntryBy, EntryOn,(select PatientName from Patient where PatientID=(Select top 1 PatientID from Registration Where Registration.TrackNumber=AccommodationPaymentMaster.TrackNumber)) as PateintName, (select top 1 COMPANY_NAME from company) as COMPANY_NAME from AccommodationPaymentMaster Where EntryOn>='" + CStr(FromDatetime) + "' and EntryOn<='" + CStr(ToDateTime) + "')t Where OPD>0"

                cmd = New OleDb.OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd
                cmd.CommandTimeout = Val(TextBoxQueryTimeOut.Text)
                If ds.Tables("PatientOPDChargeSubReports") IsNot Nothing Then
                    ds.Tables("PatientOPDChargeSubReports").Clear()
                End If
                da.Fill(ds, "PatientOPDChargeSubReports")
                ' The join requires p.ReceivedOn to equal m.EntryOn exactly, so only payments
                ' stamped with their master's entry time are listed. The scalar subquery on
                ' registration must find at most one row per TrackNumber, or the whole query
                ' fails.
                SqlText = "select m.TrackNumber, ReceivedOn, Amount, entryBy as ReceivedBy, Note, (select PatientName from patient where PatientId=(select PatientID from registration where TrackNumber=m.TrackNumber)) as PatientName, (select top 1 COMPANY_NAME from company) as COMPANY_NAME  from AccommodationPayment p inner join AccommodationPaymentMaster m on p.TrackNumber=m.TrackNumber and m.AccommodationFrom=p.AccommodationFrom and p.ReceivedOn =m.EntryOn where ReceivedOn>='" + CStr(FromDatetime) + "' and ReceivedOn<='" + CStr(ToDateTime) + "'"

                cmd = New OleDb.OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd
                cmd.CommandTimeout = Val(TextBoxQueryTimeOut.Text)
                If ds.Tables("PatientAccommodationRecordsSubReports") IsNot Nothing Then
                    ds.Tables("PatientAccommodationRecordsSubReports").Clear()
                End If
                da.Fill(ds, "PatientAccommodationRecordsSubReports")
                ' The nested PatientID lookup needs a single registration row per TrackNumber, for
                ' the same reason as the accommodation query above.
                SqlText = "select TrackNumber, PaymentOn, PaymentAmount, EntryBy, (select PatientName from patient where PatientId=(select PatientID from registration where TrackNumber=RegistrationPayments.TrackNumber)) as PatientName, (select top 1 COMPANY_NAME from company) as COMPANY_NAME  from RegistrationPayments where PaymentOn>='" + CStr(FromDatetime) + "' and PaymentOn<='" + CStr(ToDateTime) + "'"

                cmd = New OleDb.OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd
                cmd.CommandTimeout = Val(TextBoxQueryTimeOut.Text)
                If ds.Tables("PatientRegistrationPaymentsSubReports") IsNot Nothing Then
                    ds.Tables("PatientRegistrationPaymentsSubReports").Clear()
                End If
                da.Fill(ds, "PatientRegistrationPaymentsSubReports")

                ' Expenses are filtered on ExpenseDate, not EntryOn. So an expense entered inside
                ' the range but dated outside it is left out.
                SqlText = "select [ExpenseFor],[ExpenseAmount],[ExpenseDate],[ExpenseBy],[ExpenseDescription],[EntryBy],[EntryOn],(select top 1 COMPANY_NAME from Company) as COMPANY_NAME from [PatientManagementExpenses] where [ExpenseDate]>='" + CStr(FromDatetime) + "' and [ExpenseDate]<='" + CStr(ToDateTime) + "'"

                cmd = New OleDb.OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd
                cmd.CommandTimeout = Val(TextBoxQueryTimeOut.Text)
                If ds.Tables("PatientManagementExpensesSubReports") IsNot Nothing Then
                    ds.Tables("PatientManagementExpensesSubReports").Clear()
                End If
                da.Fill(ds, "PatientManagementExpensesSubReports")

                ' The service title, patient name and doctor name each come from a scalar
                ' subquery. Each subquery must find at most one row for its code or track, or the
                ' whole query fails.
                SqlText = "select TrackNumber, PaymentDate, RFAmountPaid, (select ServiceTitle from ServiceSetup where ServiceCode=RFPaymentsDoctor.ServiceCode) as ServiceTitle, (select PatientName from patient where PatientId=(select PatientID from registration where TrackNumber=RFPaymentsDoctor.TrackNumber)) as PatientName, (select top 1 COMPANY_NAME from company) as COMPANY_NAME,(select DOCTOR_NAME from doctorsetup where Doctor_Code=(select ReferredBy from Registration where TrackNumber=RFPaymentsDoctor.TrackNumber)) as DOCTOR_NAME from RFPaymentsDoctor where PaymentDate>='" + CStr(FromDatetime) + "' and PaymentDate<='" + CStr(ToDateTime) + "'"

                cmd = New OleDb.OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd
                cmd.CommandTimeout = Val(TextBoxQueryTimeOut.Text)
                If ds.Tables("RFPaidDoctorsSubReports") IsNot Nothing Then
                    ds.Tables("RFPaidDoctorsSubReports").Clear()
                End If
                da.Fill(ds, "RFPaidDoctorsSubReports")
                ' Union, not Union All, so identical rows from the two payment tables collapse
                ' into one. For example, two equal payments for the same track, date, amount and
                ' title show once. The first branch labels Careof as "display name (code)"; the
                ' second shows the raw CareOf code.
                SqlText = "select TrackNumber, PaymentDate, RFAmountPaid, (select ServiceTitle from ServiceSetup where ServiceCode=RFPaymentsCareof.ServiceCode) as ServiceTitle, (select PatientName from patient where PatientId=(select PatientID from registration where TrackNumber=RFPaymentsCareof.TrackNumber)) as PatientName, (select top 1 COMPANY_NAME from company) as COMPANY_NAME,(select CAREOF_NAME_DISPLAY + ' (' + Careof_Code + ')' from CareofSetup Where Careof_Code=(select CareOf from Registration where TrackNumber=RFPaymentsCareof.TrackNumber)) as Careof from RFPaymentsCareof where PaymentDate>='" + CStr(FromDatetime) + "' and PaymentDate<='" + CStr(ToDateTime) + "' Union select TrackNumber, PaymentDate, RFAmountPaid, ServiceType as ServiceTitle, (select PatientName from patient where PatientId=(select PatientID from registration where TrackNumber=RFPaymentsCareofServiceType.TrackNumber)) as PatientName, (select top 1 COMPANY_NAME from company) as COMPANY_NAME,(select CareOf from Registration where TrackNumber=RFPaymentsCareofServiceType.TrackNumber) as Careof from RFPaymentsCareofServiceType  where PaymentDate>='" + CStr(FromDatetime) + "' and PaymentDate<='" + CStr(ToDateTime) + "'"

                cmd = New OleDb.OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd
                cmd.CommandTimeout = Val(TextBoxQueryTimeOut.Text)
                If ds.Tables("RFPaidCareOfSubReports") IsNot Nothing Then
                    ds.Tables("RFPaidCareOfSubReports").Clear()
                End If
                da.Fill(ds, "RFPaidCareOfSubReports")

                ' This sub-report shows CareOf as the raw code from Registration, with no display
                ' name added.
                SqlText = "select TrackNumber, PaymentDate, RFAmountPaid, (Select CareOf from Registration r where r.TrackNumber=RFPaymentsCareOfAccommodation.TrackNumber) as CareOF from RFPaymentsCareOfAccommodation where PaymentDate>='" + CStr(FromDatetime) + "' and PaymentDate<='" + CStr(ToDateTime) + "'"

                cmd = New OleDb.OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd
                cmd.CommandTimeout = Val(TextBoxQueryTimeOut.Text)
                If ds.Tables("RFPaymentsCareOfAdmissionSubReports") IsNot Nothing Then
                    ds.Tables("RFPaymentsCareOfAdmissionSubReports").Clear()
                End If
                da.Fill(ds, "RFPaymentsCareOfAdmissionSubReports")
                ' The three Fund In sub-report queries match the standalone Fund In reports' text,
                ' but write the dates in as strings instead of binding them to ? markers.
                SqlText = "SELECT [FundFor],[FundReceiveDate],[FundBy],[Address],[CashAmount],[ChequeAmount],[ChequeDetails],[Note],[EntryBy],[EntryOn] FROM [PatientFundInCareOf] where FundReceiveDate>='" + CStr(FromDatetime) + "' and FundReceiveDate<='" + CStr(ToDateTime) + "'"

                cmd = New OleDb.OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd
                cmd.CommandTimeout = Val(TextBoxQueryTimeOut.Text)
                If ds.Tables("PatientFundInCareOfSubReport") IsNot Nothing Then
                    ds.Tables("PatientFundInCareOfSubReport").Clear()
                End If
                da.Fill(ds, "PatientFundInCareOfSubReport")

                ' Builds "FundBy (PatientName)", for example "P100 (name)". With no matching
                ' patient, the subquery is NULL, and under SQL Server's default null concatenation
                ' the whole FundBy becomes NULL.
                SqlText = "SELECT [FundFor],[FundReceiveDate],[FundBy]+' ('+(select PatientName from Patient Where Patient.PatientID=[PatientFundInPatient].[FundBy])+')' as [FundBy],[Address],[CashAmount],[ChequeAmount],[ChequeDetails],[Note],[EntryBy],[EntryOn] FROM [PatientFundInPatient] where FundReceiveDate>='" + CStr(FromDatetime) + "' and FundReceiveDate<='" + CStr(ToDateTime) + "'"

                cmd = New OleDb.OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd
                cmd.CommandTimeout = Val(TextBoxQueryTimeOut.Text)
                If ds.Tables("PatientFundInPatientSubReport") IsNot Nothing Then
                    ds.Tables("PatientFundInPatientSubReport").Clear()
                End If
                da.Fill(ds, "PatientFundInPatientSubReport")

                ' The last of the ten fills. Every sub-report table is in ds before any
                ' SetDataSource call below runs.
                SqlText = "SELECT [FundFor],[FundReceiveDate],[FundBy],[Address],[CashAmount],[ChequeAmount],[ChequeDetails],[Note],[EntryBy],[EntryOn] FROM [PatientFundInMiscellaneous] where FundReceiveDate>='" + CStr(FromDatetime) + "' and FundReceiveDate<='" + CStr(ToDateTime) + "'"

                cmd = New OleDb.OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd
                cmd.CommandTimeout = Val(TextBoxQueryTimeOut.Text)
                If ds.Tables("PatientFundInMiscellaneousSubReport") IsNot Nothing Then
                    ds.Tables("PatientFundInMiscellaneousSubReport").Clear()
                End If
                da.Fill(ds, "PatientFundInMiscellaneousSubReport")

                ' Sub-reports are looked up by name. A name missing from the .rpt fails into the
                ' Catch at the end, and no report appears.
                Reportdoc.Subreports("AdmissionCharge").SetDataSource(ds.Tables("PatientAdmissionChargeSubReports"))
                ' Each SetDataSource call pairs one sub-report name with the table filled for it.
                ' A table name that was never filled would pass Nothing.
                Reportdoc.Subreports("OPDCharge").SetDataSource(ds.Tables("PatientOPDChargeSubReports"))
                Reportdoc.Subreports("PatientAccommodationAndOtherCharges").SetDataSource(ds.Tables("PatientAccommodationRecordsSubReports"))
                Reportdoc.Subreports("RegistrationPayments").SetDataSource(ds.Tables("PatientRegistrationPaymentsSubReports"))
                Reportdoc.Subreports("PatientManagementExpenses").SetDataSource(ds.Tables("PatientManagementExpensesSubReports"))
                Reportdoc.Subreports("RFPaymentsDoctors").SetDataSource(ds.Tables("RFPaidDoctorsSubReports"))
                Reportdoc.Subreports("RFPaymentsCareOf").SetDataSource(ds.Tables("RFPaidCareOfSubReports"))
                Reportdoc.Subreports("RFPaymentsCareOfAdmission").SetDataSource(ds.Tables("RFPaymentsCareOfAdmissionSubReports"))

                Reportdoc.Subreports("PatientFundInCareOf").SetDataSource(ds.Tables("PatientFundInCareOfSubReport"))
                Reportdoc.Subreports("PatientFundInPatient").SetDataSource(ds.Tables("PatientFundInPatientSubReport"))
                Reportdoc.Subreports("PatientFundInMiscellaneous").SetDataSource(ds.Tables("PatientFundInMiscellaneousSubReport"))

                ' Parameters are matched by name. The three-argument form targets the named
                ' sub-report, whose own DateFrom and DateTo are separate from the main report's.
                Reportdoc.SetParameterValue("DateFrom", FromDatetime)
                Reportdoc.SetParameterValue("DateTo", ToDateTime)
                ' UserName is set on the main report only. None of the sub-reports in this branch
                ' receives it.
                Reportdoc.SetParameterValue("UserName", UserName)
                ' Each sub-report's DateFrom and DateTo get the same range as the main report,
                ' pair by pair, in the order the sub-reports were bound.
                Reportdoc.SetParameterValue("DateFrom", FromDatetime, "AdmissionCharge")
                Reportdoc.SetParameterValue("DateTo", ToDateTime, "AdmissionCharge")
                Reportdoc.SetParameterValue("DateFrom", FromDatetime, "OPDCharge")
                Reportdoc.SetParameterValue("DateTo", ToDateTime, "OPDCharge")
                Reportdoc.SetParameterValue("DateFrom", FromDatetime, "PatientAccommodationAndOtherCharges")
                Reportdoc.SetParameterValue("DateTo", ToDateTime, "PatientAccommodationAndOtherCharges")
                Reportdoc.SetParameterValue("DateFrom", FromDatetime, "RegistrationPayments")
                Reportdoc.SetParameterValue("DateTo", ToDateTime, "RegistrationPayments")
                Reportdoc.SetParameterValue("DateFrom", FromDatetime, "PatientManagementExpenses")
                Reportdoc.SetParameterValue("DateTo", ToDateTime, "PatientManagementExpenses")
                Reportdoc.SetParameterValue("DateFrom", FromDatetime, "RFPaymentsDoctors")
                Reportdoc.SetParameterValue("DateTo", ToDateTime, "RFPaymentsDoctors")
                Reportdoc.SetParameterValue("DateFrom", FromDatetime, "RFPaymentsCareOf")
                Reportdoc.SetParameterValue("DateTo", ToDateTime, "RFPaymentsCareOf")
                Reportdoc.SetParameterValue("DateFrom", FromDatetime, "RFPaymentsCareOfAdmission")
                Reportdoc.SetParameterValue("DateTo", ToDateTime, "RFPaymentsCareOfAdmission")
                ' Passed as stored, unlike the other Company values, which first turn "&&" into
                ' "&".
                Reportdoc.SetParameterValue("Company", companyTitle, "RFPaymentsCareOfAdmission")

                Reportdoc.SetParameterValue("DateFrom", FromDatetime, "PatientFundInCareOf")
                Reportdoc.SetParameterValue("DateTo", ToDateTime, "PatientFundInCareOf")
                Reportdoc.SetParameterValue("DateFrom", FromDatetime, "PatientFundInPatient")
                Reportdoc.SetParameterValue("DateTo", ToDateTime, "PatientFundInPatient")
                Reportdoc.SetParameterValue("DateFrom", FromDatetime, "PatientFundInMiscellaneous")
                Reportdoc.SetParameterValue("DateTo", ToDateTime, "PatientFundInMiscellaneous")
            ElseIf Text = "Registration Payments" Then
                ' Without Summary, three more tables are filled and bound as sub-reports. The
                ' Summary .rpt loaded earlier gets only the main parameters, in the Else below.
                If CheckBoxSummary.Checked = False Then
                    ' The second argument, 0 here and 1 below, separates the data for the
                    ' PMSInvoiceSlip and PMSInvoiceSlipEdited sub-reports.
                    SqlText = "exec spPatientRegistrationReport '',0,'" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
                    cmd = New OleDb.OleDbCommand(SqlText, Conn)
                    da.SelectCommand = cmd
                    cmd.CommandTimeout = Val(TextBoxQueryTimeOut.Text)
                    If ds.Tables("PMSInvoiceSlip") IsNot Nothing Then
                        ds.Tables("PMSInvoiceSlip").Clear()
                    End If
                    da.Fill(ds, "PMSInvoiceSlip")

                    SqlText = "exec spPatientRegistrationReport '',1,'" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
                    cmd = New OleDb.OleDbCommand(SqlText, Conn)
                    da.SelectCommand = cmd
                    cmd.CommandTimeout = Val(TextBoxQueryTimeOut.Text)
                    If ds.Tables("PMSInvoiceSlipEdited") IsNot Nothing Then
                        ds.Tables("PMSInvoiceSlipEdited").Clear()
                    End If
                    da.Fill(ds, "PMSInvoiceSlipEdited")

                    ' The second argument is the literal 'all', followed by the range as third and
                    ' fourth arguments. These rows feed the accommodation invoice sub-report.
                    SqlText = "exec spPatientRegistrationAccommodationInv '','all','" & CStr(FromDatetime) & "','" & CStr(ToDateTime) & "'"
                    cmd = New OleDb.OleDbCommand(SqlText, Conn)
                    da.SelectCommand = cmd
                    cmd.CommandTimeout = Val(TextBoxQueryTimeOut.Text)
                    If ds.Tables("AccommodationRegistrationInvoice") IsNot Nothing Then
                        ds.Tables("AccommodationRegistrationInvoice").Clear()
                    End If
                    da.Fill(ds, "AccommodationRegistrationInvoice")

                    ' Binds each filled table to the sub-report of the same name. A name the .rpt
                    ' does not contain throws into the final Catch.
                    Reportdoc.Subreports("PMSInvoiceSlip").SetDataSource(ds.Tables("PMSInvoiceSlip"))
                    Reportdoc.Subreports("PMSInvoiceSlipEdited").SetDataSource(ds.Tables("PMSInvoiceSlipEdited"))
                    Reportdoc.Subreports("AccommodationRegistrationInvoice").SetDataSource(ds.Tables("AccommodationRegistrationInvoice"))
                    Reportdoc.SetParameterValue("DateFrom", FromDatetime)
                    Reportdoc.SetParameterValue("DateTo", ToDateTime)
                    Reportdoc.SetParameterValue("UserName", UserName)
                    ' Collapses doubled ampersands, so "A && B" prints as "A & B".
                    Reportdoc.SetParameterValue("Company", companyTitle.Replace("&&", "&"))

                    ' Both slip sub-reports receive the same eight values. RoomNumber and
                    ' ReportDeliveryRoom are empty. Pad, Duplicate and ShowReportDeliveryTime are
                    ' True, and SuppressReferBy is False. The user name and the delivery message
                    ' complete the set.
                    Reportdoc.SetParameterValue("RoomNumber", "", "PMSInvoiceSlip")
                    Reportdoc.SetParameterValue("Pad", True, "PMSInvoiceSlip")
                    Reportdoc.SetParameterValue("SuppressReferBy", False, "PMSInvoiceSlip")
                    Reportdoc.SetParameterValue("ReportDeliveryRoom", "", "PMSInvoiceSlip")
                    ' GetSingleData is called with the same arguments for each slip sub-report, so
                    ' the message query runs twice for every report.
                    Reportdoc.SetParameterValue("ReportDeliveryTimeMessage", GetSingleData("DefaultSettingPMS", "ReportDeliveryTimeMessage", "Select top 1 ReportDeliveryTimeMessage from DefaultSettingPMS"), "PMSInvoiceSlip")
                    Reportdoc.SetParameterValue("UserName", UserName, "PMSInvoiceSlip")
                    Reportdoc.SetParameterValue("Duplicate", True, "PMSInvoiceSlip")
                    Reportdoc.SetParameterValue("ShowReportDeliveryTime", True, "PMSInvoiceSlip")

                    Reportdoc.SetParameterValue("RoomNumber", "", "PMSInvoiceSlipEdited")
                    Reportdoc.SetParameterValue("Pad", True, "PMSInvoiceSlipEdited")
                    Reportdoc.SetParameterValue("SuppressReferBy", False, "PMSInvoiceSlipEdited")
                    Reportdoc.SetParameterValue("ReportDeliveryRoom", "", "PMSInvoiceSlipEdited")
                    Reportdoc.SetParameterValue("ReportDeliveryTimeMessage", GetSingleData("DefaultSettingPMS", "ReportDeliveryTimeMessage", "Select top 1 ReportDeliveryTimeMessage from DefaultSettingPMS"), "PMSInvoiceSlipEdited")
                    Reportdoc.SetParameterValue("UserName", UserName, "PMSInvoiceSlipEdited")
                    Reportdoc.SetParameterValue("Duplicate", True, "PMSInvoiceSlipEdited")
                    Reportdoc.SetParameterValue("ShowReportDeliveryTime", True, "PMSInvoiceSlipEdited")

                    ' The accommodation invoice sub-report takes only Pad and UserName.
                    Reportdoc.SetParameterValue("Pad", True, "AccommodationRegistrationInvoice")
                    Reportdoc.SetParameterValue("UserName", UserName, "AccommodationRegistrationInvoice")
                Else
                    ' The summary .rpt has no sub-reports, so only the main parameters are set.
                    Reportdoc.SetParameterValue("DateFrom", FromDatetime)
                    Reportdoc.SetParameterValue("DateTo", ToDateTime)
                    Reportdoc.SetParameterValue("UserName", UserName)
                    ' The summary layout still gets the Company title with doubled ampersands
                    ' collapsed, like the detailed one.
                    Reportdoc.SetParameterValue("Company", companyTitle.Replace("&&", "&"))

                End If
            ElseIf Text = "Monthly Income Statement" Or Text = "Monthly Income Statement - Hospital" Or Text = "Monthly Income Statement - All" Then
                ' The monthly statements receive only UserName. Unlike the Else branch, no
                ' DateFrom or DateTo is set here, which fits their query reading only the start
                ' date.
                Reportdoc.SetParameterValue("UserName", UserName)
            ElseIf Text = "Doctor RFPayments By ServiceType" Or Text = "Care-of RFPayments By ServiceType" Or Text = "Doctor RFPayments Summary By ServiceType" Or Text = "Care-of RFPayments Summary By ServiceType" Or Text = "RF Payments By ServiceType" Or Text = "RF Payments Summary By ServiceType" Then
                ' These six titles get the three common parameters, then the fifteen column
                ' headers below.
                Reportdoc.SetParameterValue("DateFrom", FromDatetime)
                Reportdoc.SetParameterValue("DateTo", ToDateTime)
                Reportdoc.SetParameterValue("UserName", UserName)
                SqlText = "select distinct ServiceSetup.ServiceType + ' (' + coalesce(cast(AgentCommissionPercent as varchar(10)),'0') + '%)' as ServiceType from ServiceSetup left outer join PatientHealthCardFacility on ServiceSetup.ServiceType=PatientHealthCardFacility.ServiceType and HealthCardType='' order by ServiceType"
                ' This is the text sent to the server. NULL IrregularService counts as regular.
                ' Each label reads "type (percent%)", and a missing percent shows as 0, for
                ' example "X (12.5%)" or "X (0%)". The left join can yield one row per matching
                ' facility row with an empty HealthCardType.
                SqlText = "select ss.ServiceType + ' (' + coalesce(cast(AgentCommissionPercent as varchar(10)),'0') + '%)' as ServiceType from (select distinct ServiceType from ServiceSetup Where coalesce(IrregularService,0)=0) as ss left outer join PatientHealthCardFacility on ss.ServiceType=PatientHealthCardFacility.ServiceType and HealthCardType='' order by ServiceType"

                cmd = New OleDb.OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd
                cmd.CommandTimeout = Val(TextBoxQueryTimeOut.Text)
                If ds.Tables("ServiceType") IsNot Nothing Then
                    ds.Tables("ServiceType").Clear()
                End If
                ' This fill reuses the "ServiceType" table name, which the charge-type branch also
                ' fills. The Clear above keeps one branch's labels from adding to another's.
                da.Fill(ds, "ServiceType")
                ' The report has fifteen fixed column headers, Col1–Col15, filled in sorted order.
                ' For example, with 3 service types, Col1–Col3 get labels and Col4–Col15 get "".
                ' Types beyond the fifteenth are not shown. Every Col parameter gets a value
                ' either way.
                Dim Records As Integer = ds.Tables("ServiceType").Rows.Count
                ' Records > n tests whether row n exists, because rows are numbered from 0. For
                ' example, with Records = 1 only Col1 takes Rows(0), and Col2 onward take "".
                If Records > 0 Then Reportdoc.SetParameterValue("Col1", ds.Tables("ServiceType").Rows(0)("ServiceType")) Else Reportdoc.SetParameterValue("Col1", "")
                If Records > 1 Then Reportdoc.SetParameterValue("Col2", ds.Tables("ServiceType").Rows(1)("ServiceType")) Else Reportdoc.SetParameterValue("Col2", "")
                If Records > 2 Then Reportdoc.SetParameterValue("Col3", ds.Tables("ServiceType").Rows(2)("ServiceType")) Else Reportdoc.SetParameterValue("Col3", "")
                If Records > 3 Then Reportdoc.SetParameterValue("Col4", ds.Tables("ServiceType").Rows(3)("ServiceType")) Else Reportdoc.SetParameterValue("Col4", "")
                If Records > 4 Then Reportdoc.SetParameterValue("Col5", ds.Tables("ServiceType").Rows(4)("ServiceType")) Else Reportdoc.SetParameterValue("Col5", "")
                If Records > 5 Then Reportdoc.SetParameterValue("Col6", ds.Tables("ServiceType").Rows(5)("ServiceType")) Else Reportdoc.SetParameterValue("Col6", "")
                If Records > 6 Then Reportdoc.SetParameterValue("Col7", ds.Tables("ServiceType").Rows(6)("ServiceType")) Else Reportdoc.SetParameterValue("Col7", "")
                If Records > 7 Then Reportdoc.SetParameterValue("Col8", ds.Tables("ServiceType").Rows(7)("ServiceType")) Else Reportdoc.SetParameterValue("Col8", "")
                If Records > 8 Then Reportdoc.SetParameterValue("Col9", ds.Tables("ServiceType").Rows(8)("ServiceType")) Else Reportdoc.SetParameterValue("Col9", "")
                If Records > 9 Then Reportdoc.SetParameterValue("Col10", ds.Tables("ServiceType").Rows(9)("ServiceType")) Else Reportdoc.SetParameterValue("Col10", "")
                If Records > 10 Then Reportdoc.SetParameterValue("Col11", ds.Tables("ServiceType").Rows(10)("ServiceType")) Else Reportdoc.SetParameterValue("Col11", "")
                If Records > 11 Then Reportdoc.SetParameterValue("Col12", ds.Tables("ServiceType").Rows(11)("ServiceType")) Else Reportdoc.SetParameterValue("Col12", "")
                If Records > 12 Then Reportdoc.SetParameterValue("Col13", ds.Tables("ServiceType").Rows(12)("ServiceType")) Else Reportdoc.SetParameterValue("Col13", "")
                If Records > 13 Then Reportdoc.SetParameterValue("Col14", ds.Tables("ServiceType").Rows(13)("ServiceType")) Else Reportdoc.SetParameterValue("Col14", "")
                If Records > 14 Then Reportdoc.SetParameterValue("Col15", ds.Tables("ServiceType").Rows(14)("ServiceType")) Else Reportdoc.SetParameterValue("Col15", "")
            ElseIf Text = "Charge Collection Book" Then
                Reportdoc.SetParameterValue("DateFrom", FromDatetime)
                Reportdoc.SetParameterValue("DateTo", ToDateTime)
                ' The same .rpt serves both Books. BookType carries the only text that tells them
                ' apart.
                Reportdoc.SetParameterValue("BookType", "Collection Book")
                Reportdoc.SetParameterValue("UserName", UserName)
            ElseIf Text = "Charge Distribution Book" Then
                Reportdoc.SetParameterValue("DateFrom", FromDatetime)
                Reportdoc.SetParameterValue("DateTo", ToDateTime)
                Reportdoc.SetParameterValue("BookType", "Distribution Book")
                Reportdoc.SetParameterValue("UserName", UserName)
            ElseIf Text = "PMS Health Card With CareOf" Then
                Reportdoc.SetParameterValue("DateFrom", FromDatetime)
                Reportdoc.SetParameterValue("DateTo", ToDateTime)
                ' ReportType is 1 here and 2 for the by-card-type title, with everything else
                ' identical.
                Reportdoc.SetParameterValue("ReportType", 1)
                Reportdoc.SetParameterValue("UserName", UserName)
            ElseIf Text = "PMS Health Card With CareOf by Card Type" Then
                Reportdoc.SetParameterValue("DateFrom", FromDatetime)
                Reportdoc.SetParameterValue("DateTo", ToDateTime)
                Reportdoc.SetParameterValue("ReportType", 2)
                Reportdoc.SetParameterValue("UserName", UserName)
            ElseIf Text = "PMS CareOf Fund In" Or Text = "PMS Patient Fund In" Or Text = "PMS Miscellaneous Fund In" Then
                Reportdoc.SetParameterValue("DateFrom", FromDatetime)
                Reportdoc.SetParameterValue("DateTo", ToDateTime)
                ' PadPrint is passed as False for all three Fund In titles.
                Reportdoc.SetParameterValue("PadPrint", False)
                Reportdoc.SetParameterValue("UserName", UserName)
            ElseIf Text = "Service Wise Registration" Or Text = "User Wise Revenue & Expense" Or Text = "Patient Discount Report" Or Text = "Patient B2B Registration" Or Text = "User Wise Sales" Then
                Reportdoc.SetParameterValue("DateFrom", FromDatetime)
                Reportdoc.SetParameterValue("DateTo", ToDateTime)
                ' Summary passes the checkbox state straight to the report. None of these five
                ' titles' queries reads the checkbox, so only the report can react to it.
                Reportdoc.SetParameterValue("Summary", CheckBoxSummary.Checked)
                Reportdoc.SetParameterValue("UserName", UserName)
            ElseIf Text = "PMS IPD Patient Medicine Bill Report" Or Text = "IPD Patient Total Bill" Or Text = "IPD Income Item Wise" Or Text = "Hospital Revenue" Then
                Reportdoc.SetParameterValue("DateFrom", FromDatetime)
                Reportdoc.SetParameterValue("DateTo", ToDateTime)
                Reportdoc.SetParameterValue("UserName", UserName)
                ' This group names its company parameter CompanyTitle, while the ledger group
                ' below uses Company. Each name must match the parameter in its own .rpt.
                Reportdoc.SetParameterValue("CompanyTitle", companyTitle.Replace("&&", "&"))
            ElseIf Text = "Patient Management Accounts Ledger" Or Text = "Patient Management Cash Book" Or Text = "Patient Management Receipt & Payment" Or Text = "PMS Service Void" Or Text = "Patient Management Bank Book" Then
                Reportdoc.SetParameterValue("DateFrom", FromDatetime)
                Reportdoc.SetParameterValue("DateTo", ToDateTime)
                Reportdoc.SetParameterValue("UserName", UserName)
                Reportdoc.SetParameterValue("Company", companyTitle.Replace("&&", "&"))
            ElseIf Text = "Accommodation Item Charge Type Bill" Then
                ' The charge-type bill takes the common four parameters, then builds its fifteen
                ' column labels from the active charge types instead of service types.
                Reportdoc.SetParameterValue("DateFrom", FromDatetime)
                Reportdoc.SetParameterValue("DateTo", ToDateTime)
                Reportdoc.SetParameterValue("UserName", UserName)
                Reportdoc.SetParameterValue("Company", companyTitle.Replace("&&", "&"))
                ' Each active charge type is trimmed and wrapped in brackets, so " Ward " becomes
                ' "[Ward]". These labels then fill Col1–Col15 the same way as the service-type
                ' list.
                SqlText = "select distinct '[' + Ltrim(RTrim(ItemChargeType)) + ']' as ServiceType from PatientManagementCharges Where ItemStatus=1 order by ServiceType"

                cmd = New OleDb.OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd
                cmd.CommandTimeout = Val(TextBoxQueryTimeOut.Text)
                If ds.Tables("ServiceType") IsNot Nothing Then
                    ds.Tables("ServiceType").Clear()
                End If
                ' Fills the same "ServiceType" table name as the service-type branch. That branch
                ' and this one never run together, since they are parts of one ElseIf chain.
                da.Fill(ds, "ServiceType")
                ' Same fifteen-column rule as the service-type report: missing columns get "", and
                ' types past the fifteenth are left out.
                Dim Records As Integer = ds.Tables("ServiceType").Rows.Count
                If Records > 0 Then Reportdoc.SetParameterValue("Col1", ds.Tables("ServiceType").Rows(0)("ServiceType")) Else Reportdoc.SetParameterValue("Col1", "")
                If Records > 1 Then Reportdoc.SetParameterValue("Col2", ds.Tables("ServiceType").Rows(1)("ServiceType")) Else Reportdoc.SetParameterValue("Col2", "")
                If Records > 2 Then Reportdoc.SetParameterValue("Col3", ds.Tables("ServiceType").Rows(2)("ServiceType")) Else Reportdoc.SetParameterValue("Col3", "")
                If Records > 3 Then Reportdoc.SetParameterValue("Col4", ds.Tables("ServiceType").Rows(3)("ServiceType")) Else Reportdoc.SetParameterValue("Col4", "")
                If Records > 4 Then Reportdoc.SetParameterValue("Col5", ds.Tables("ServiceType").Rows(4)("ServiceType")) Else Reportdoc.SetParameterValue("Col5", "")
                If Records > 5 Then Reportdoc.SetParameterValue("Col6", ds.Tables("ServiceType").Rows(5)("ServiceType")) Else Reportdoc.SetParameterValue("Col6", "")
                If Records > 6 Then Reportdoc.SetParameterValue("Col7", ds.Tables("ServiceType").Rows(6)("ServiceType")) Else Reportdoc.SetParameterValue("Col7", "")
                If Records > 7 Then Reportdoc.SetParameterValue("Col8", ds.Tables("ServiceType").Rows(7)("ServiceType")) Else Reportdoc.SetParameterValue("Col8", "")
                If Records > 8 Then Reportdoc.SetParameterValue("Col9", ds.Tables("ServiceType").Rows(8)("ServiceType")) Else Reportdoc.SetParameterValue("Col9", "")
                If Records > 9 Then Reportdoc.SetParameterValue("Col10", ds.Tables("ServiceType").Rows(9)("ServiceType")) Else Reportdoc.SetParameterValue("Col10", "")
                If Records > 10 Then Reportdoc.SetParameterValue("Col11", ds.Tables("ServiceType").Rows(10)("ServiceType")) Else Reportdoc.SetParameterValue("Col11", "")
                If Records > 11 Then Reportdoc.SetParameterValue("Col12", ds.Tables("ServiceType").Rows(11)("ServiceType")) Else Reportdoc.SetParameterValue("Col12", "")
                If Records > 12 Then Reportdoc.SetParameterValue("Col13", ds.Tables("ServiceType").Rows(12)("ServiceType")) Else Reportdoc.SetParameterValue("Col13", "")
                If Records > 13 Then Reportdoc.SetParameterValue("Col14", ds.Tables("ServiceType").Rows(13)("ServiceType")) Else Reportdoc.SetParameterValue("Col14", "")
                If Records > 14 Then Reportdoc.SetParameterValue("Col15", ds.Tables("ServiceType").Rows(14)("ServiceType")) Else Reportdoc.SetParameterValue("Col15", "")
            Else
                ' The default for every title not named above, including the Dues, Referral,
                ' Registration and Accommodation titles. A .rpt that needs more than these three
                ' parameters must get its own branch or a block after the chain.
                Reportdoc.SetParameterValue("DateFrom", FromDatetime)
                Reportdoc.SetParameterValue("DateTo", ToDateTime)
                Reportdoc.SetParameterValue("UserName", UserName)
            End If
            If Text = "Patient Services" Or Text = "PMS Service Type Wise Registration Payment" Then
                ' Both titles have already passed through the Else branch, so UserName is set
                ' twice with the same value. CompanyTitle is the only new parameter.
                Reportdoc.SetParameterValue("CompanyTitle", companyTitle.Replace("&&", "&"))
                Reportdoc.SetParameterValue("UserName", UserName)
            End If

            ' SetParameterValue with a number sets the parameter by index, not by name. Reordering
            ' parameters in the .rpt changes which one receives this value.
            If Text = "User Wise Sales" Then Reportdoc.SetParameterValue(2, ComboBoxItemName.Text) : Reportdoc.SetParameterValue("UserName", UserName)

            If Text = "Service Wise Sales Report" Or Text = "Date Wise Service, Patient Appointment and Payment Status" Then
                ' The raw party text, including any " (Test)" marker, goes to the parameter at
                ' index 2, so the report receives the entry exactly as chosen.
                Reportdoc.SetParameterValue(2, ComboBoxParty.Text)
                Reportdoc.SetParameterValue("UserName", UserName)
            End If
            If Text = "Patient Registration" Or Text = "Registration Discount Report" Then
                ' The text "False" here, and "True" for the Dues titles below, goes to index 2 of
                ' each .rpt, not a Boolean value.
                Reportdoc.SetParameterValue(2, "False")
                Reportdoc.SetParameterValue("UserName", UserName)
            End If
            If Text = "Registration Dues Only" Or Text = "General Patient Dues Only" Then
                Reportdoc.SetParameterValue(2, "True")
                Reportdoc.SetParameterValue("UserName", UserName)
            End If
            ' Sets Company on top of the DateFrom, DateTo and UserName these titles already
            ' received from the Else branch.
            If Text = "PMS Registration By Age Group" Or Text = "PMS Registration By Age Group Evening" Or Text = "PMS Test Wise Report" Or Text = "PMS Due Payment History" Or Text = "Patient Registration Edit" Or Text = "Registration Union Wise" Or Text = "Patient Referred By (Details)" Or Text = "Patient Referred By" Or Text = "OPD Registration" Or Text = "Health Services Record" Or Text = "Patient Billing Type Registration" Then
                Reportdoc.SetParameterValue("DateFrom", FromDatetime)
                Reportdoc.SetParameterValue("DateTo", ToDateTime)
                Reportdoc.SetParameterValue("UserName", UserName)
                Reportdoc.SetParameterValue("Company", companyTitle.Replace("&&", "&"))
            End If
            ' A4 applies to every report; only the three monthly statements switch to landscape.
            Reportdoc.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
            ' Only these three titles switch to landscape. Every other report keeps the
            ' orientation saved in its .rpt.
            If Text = "Monthly Income Statement" Or Text = "Monthly Income Statement - Hospital" Or Text = "Monthly Income Statement - All" Then
                Reportdoc.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
            End If
            Dim RTD As New Report
            ' Assigning ReportSource and calling Refresh makes the viewer render from the data and
            ' parameters set above.
            RTD.CrystalReportViewer1.ReportSource = Reportdoc
            RTD.CrystalReportViewer1.Refresh()
            ' The viewer form opens maximized inside the MDI parent assigned next.
            RTD.WindowState = FormWindowState.Maximized
            ' Takes this form's MdiParent, so the viewer opens in the same MDI container.
            RTD.MdiParent = MdiParent

            ' Any OperationType other than "Show" exports instead. The RTD form is built on both
            ' paths but displayed only on this one.
            If OperationType = "Show" Then
                ' Show returns at once, so the cursor reset after the Try runs while the viewer
                ' stays open and keeps using the ReportDocument.
                RTD.Show()
            Else

                ' Disk destination options plus PDF format options. The format options are left at
                ' their defaults.
                Dim DiskOpts As New CrystalDecisions.Shared.DiskFileDestinationOptions()
                Dim ExcelPDF As CrystalDecisions.Shared.PdfRtfWordFormatOptions = New CrystalDecisions.Shared.PdfRtfWordFormatOptions()

                ' CreateDirectory also creates missing parent folders of the fixed export path.
                If IO.Directory.Exists("D:\Contoso\ERPReports\OperationReports\") = False Then
                    ' Only runs when the folder is missing, so an existing folder and its earlier
                    ' PDFs are left as they are.
                    IO.Directory.CreateDirectory("D:\Contoso\ERPReports\OperationReports\")
                End If
                ' The form's Text becomes the file name. Each title must avoid characters Windows
                ' forbids in file names, \ / : * ? " < > |, and a second export of the same title
                ' targets the same file.
                DiskOpts.DiskFileName = "D:\Contoso\ERPReports\OperationReports\" & Text & ".pdf"

                ' These export settings go on this run's ReportDocument, which is local to the
                ' call, so they never carry over to the next run.
                With Reportdoc.ExportOptions
                    .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                    .DestinationOptions = DiskOpts
                    .FormatOptions = ExcelPDF
                End With
                ' Export writes the PDF before returning. No message follows a successful export;
                ' only the cursor returning to default marks the end.
                Reportdoc.Export()

            End If


        Catch ex As Exception
            ' Shows the message from any failure in the report step: a failed Load, a sub-report
            ' lookup, a sub-report query, a parameter or the export. Execution then falls through
            ' to the cursor reset.
            MessageBox.Show(ex.Message)
        End Try
        ' Runs after a shown report, a finished export or a handled report-step error, but not
        ' after the early exits above.
        Me.Cursor = Cursors.Default
    End Sub


End Class
