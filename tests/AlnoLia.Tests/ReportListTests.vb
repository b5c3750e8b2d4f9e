Imports System.Reflection
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>The report filters on a fresh database: admin finds listed every report each filter's code handles, and shows one
''' from its listed name.</summary>
Public Class ReportListTests
    ''' <summary>
    ''' Reads an instance property by name, whether public or not, and casts it to T. An unknown
    ''' name makes GetProperty return Nothing, so the call fails with NullReferenceException. A
    ''' control of another type fails the DirectCast with InvalidCastException.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    ''' <summary>
    ''' Signs in through the login form with the admin/admin account the fresh database is expected
    ''' to hold. It then closes every ERPForm left open, so only the filter under test is on screen
    ''' afterwards. The Using block disposes both the login form and the Prompts instance.
    ''' </summary>
    Private Shared Sub LogInAsAdmin()
        Using prompts As New Prompts, login As New LogIn
            login.Show()
            Part(Of TextBox)(login, "txtUserName").Text = "admin"
            Part(Of TextBox)(login, "txtPassword").Text = "admin"
            Part(Of Button)(login, "ButtonLogin").PerformClick()
            ' ToList takes a snapshot first, because closing a form removes it from
            ' Application.OpenForms while the loop would still be walking it.
            Application.OpenForms.OfType(Of ERPForm)().ToList().ForEach(Sub(f) f.Close())
            ' An empty Messages means the sign-in raised no prompt at all.
            Assert.Empty(prompts.Messages)
        End Using
    End Sub

    ''' <summary>The report names the filter lists on opening, joined by "|".</summary>
    Private Shared Function Listed(ByVal form As Form) As String
        ' Shows the filter, then reads the ReportName cell of each grid row in display order.
        ' Callers compare the result as one exact string, so both the order and the count of rows
        ' matter. The form passed in is disposed here, so each call must be given a new instance.
        Using prompts As New Prompts
            Using form
                form.Show()
                ' Lets queued window messages run, so whatever the form does on opening has filled
                ' the grid before it is read.
                Application.DoEvents()
                Assert.Empty(prompts.Messages)
                ' CStr turns an empty (Nothing) cell into an empty string, which would show up as
                ' two bars side by side in the joined text.
                Return String.Join("|", Part(Of DataGridView)(form, "DataGridView1").Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("ReportName").Value)))
            End Using
        End Using
    End Function

    <Fact>
    Public Sub EachFilterListsTheReportsItsCodeHandles()
        ' Each test starts from a freshly built database and signs in before any filter is opened.
        TestDatabase.Fresh()
        LogInAsAdmin()
        ' Three hotel reports, in the exact order the filter lists them.
        Assert.Equal("Hotel Reservation Payment|Hotel Reservation Deleted|Hotel Food Sales",
                     Listed(New FilterHotelManagement))
        ' The & only splits the string for length; there are nine airline report names in all.
        Assert.Equal("EBT Collection|Mail Parcel Payments|Customer Mail Parcel|EBT & Mail Parcel|Collection & Deposit|" &
                     "Collection & Deposit 2|Excess Baggage|Mail Parcel Statement|EBT Statement",
                     Listed(New FilterAirlineManagement))
        ' Thirteen office report names, all but the last two starting with the same prefix.
        Assert.Equal("OMS Employee Salary Sheet|OMS Employee Pay Slip|OMS Employee Irregular Attendance|" &
                     "OMS Employee Leaves|OMS Employee Job Card|OMS Employee Attendance|OMS Employee Allowance & Deduction|" &
                     "OMS Employee Payment History|OMS Employee Daily Duty Roster|OMS Employee Education & Allegations|" &
                     "OMS Employee Position Area Wise|OMS USER Machine Access|OMS Deceased List",
                     Listed(New FilterOfficeManagement))
        ' Three names, each carrying the OtherManagement prefix as part of the listed text.
        Assert.Equal("OtherManagement Members Payments|OtherManagement Individual Member Payments|" &
                     "OtherManagement Company Fund In",
                     Listed(New FilterOtherManagement))
        ' Names containing &, hyphens or parentheses are compared as plain text. A rename in the
        ' form has to be mirrored here character for character, spaces and capitals included.
        Assert.Equal("Registration Payments|Service Wise Sales Report|User Wise Sales|Service Wise Summary|" &
                     "Number of Appointment (Service Wise)|Number of Services (Test Type Wise)|Number of Test|" &
                     "Test Type Wise Services Given|Date Wise Service, Patient Appointment and Payment Status|" &
                     "Patient Referred By (Details)|Patient Referred By|Patient Management Expenses|" &
                     "Patient Management Expenses (User wise)|Top Doctor Payments|Top Care of Payments|Patient Services|" &
                     "Doctor Reference|CareOf Reference|Marketing Reference|Registration Dues Only|" &
                     "General Patient Dues Only|Registration Union Wise|Patient Registration|Registration Discount Report|" &
                     "Registration Summary|Patient Registration Edit|Patient Accommodation Details|" &
                     "Patient Accommodation Payments|Patient Accommodation and Other Charge|" &
                     "Patient Accommodation Department Wise|Analysis Patient Payment|Patient Pathological Data 1|" &
                     "Patient Pathological Data 2|Department wise Registration Services|" &
                     "Department Registration Services (Group Wise)|Department Wise Services With Test Result|" &
                     "Department Lab Work Sheet|Patient Discount Report|Service Wise Registration|" &
                     "Patient Non-Generated Reports|Income Statement Patient Management|Monthly Income Statement|" &
                     "Monthly Income Statement - Hospital|Monthly Income Statement - All|Doctor Appointment|" &
                     "Analysis Number of Patient|Charge Collection Book|Charge Distribution Book|" &
                     "Charge Collection Department Wise|PMS Health Card With CareOf|" &
                     "PMS Health Card With CareOf by Card Type|PMS Service Type Wise Registration|" &
                     "PMS Diagnostic Report Records|PMS Service Type Wise Registration Payment|Health Services Record|" &
                     "PMS Careof Commission Area Wise|PMS Careof Commission Summary Area Wise|" &
                     "PMS Careof Commission Service Group Wise|PMS Careof IPD Commission Area Wise|" &
                     "PMS Careof IPD Commission Summary Area Wise|PMS Careof Commission Area Wise On NetBill|" &
                     "PMS Careof Commission Summary Area Wise On NetBill|" &
                     "PMS Careof Commission Service Group Wise On NetBill|User Wise Bill Receive and Discount|" &
                     "User Wise Revenue & Expense|PMS Package Registration Report|PMS Registration Payment and Refund|" &
                     "PMS Registration Payment and Refund Evening|PMS Refund|PMS Test Report Generated|" &
                     "PMS Service Report Generated|Accommodation Item Charge Type Bill|" &
                     "PMS IPD Patient Medicine Bill Report|IPD Patient Total Bill|IPD Income Item Wise|Hospital Revenue|" &
                     "Patient Management Accounts Ledger|Patient Management Receipt & Payment|Patient Management Cash Book|" &
                     "Patient Management Bank Book|PMS Service Void|PMS Registration By Age Group|" &
                     "PMS Registration By Age Group Evening|Patient B2B Registration|PMS Test Wise Report|" &
                     "PMS Due Payment History|OPD Registration|Patient Billing Type Registration|Daily Registration Report|" &
                     "PMS CareOf Fund In|PMS Patient Fund In|PMS Miscellaneous Fund In|Doctor RFPayments By ServiceType|" &
                     "Care-of RFPayments By ServiceType|Doctor RFPayments Summary By ServiceType|" &
                     "Care-of RFPayments Summary By ServiceType|RF Payments By ServiceType|" &
                     "RF Payments Summary By ServiceType",
                     Listed(New FilterPatientManagement))
    End Sub

    <Fact>
    Public Sub AHotelReportIsShownFromItsListedName()
        TestDatabase.Fresh()
        LogInAsAdmin()
        ' Seeds one food and two sales. Invoice 1 has status A and two units at 150; invoice 2 has
        ' status V and one unit. The report is expected to return invoice 1 alone, with a TOTAL of
        ' 300 from 2 × 150.
        TestDatabase.Scalar("insert into Hotel_Restaurant_Foods (FOOD_CODE, FOOD_NAME, FOOD_CATEGORY, FOOD_MEAL_SAVINGS) values ('F1', 'Fried Rice', 'Rice', 0);" &
            "insert into Hotel_Restaurant_Sales (INVOICE_NUMBER, SALES_DATE, SALES_PERSON, SALES_STATUS, CASH_AMOUNT, CARD_AMOUNT, CHECK_AMOUNT) values ('1', '2026-03-10 12:00:00', 'admin', 'A', 300, 0, 0), ('2', '2026-03-10 13:00:00', 'admin', 'V', 150, 0, 0);" &
            "insert into Hotel_Restaurant_SalesItems (INVOICE_NUMBER, SALES_DATE, ITEM_CODE, QTY, AMT) values ('1', '2026-03-10 12:00:00', 'F1', 2, 150), ('2', '2026-03-10 13:00:00', 'F1', 1, 150)")
        ' Hotel's Show runs no licence check: the report is picked in the list and shown.
        Using prompts As New Prompts, form As New FilterHotelManagement
            form.Show()
            ' The filter's report list, which is also the place where a report is picked.
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' Setting CurrentCell to the ReportTitle cell of the row named Hotel Food Sales is the
            ' pick. Single fails the test if that name is missing or appears twice. The form then
            ' takes the picked name as its caption.
            grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("ReportName").Value) = "Hotel Food Sales").Cells("ReportTitle")
            Assert.Equal("Hotel Food Sales", form.Text)
            ' The range spans the month of both seeded sales. The closing time is pushed to the
            ' last second of the day, so nothing on the final day is cut off.
            Part(Of DateTimePicker)(form, "DTPFrom").Value = New Date(2026, 3, 1)
            Part(Of DateTimePicker)(form, "DTPTo").Value = New Date(2026, 3, 31)
            Part(Of DateTimePicker)(form, "DateTimePickerTimeTo").Value = New Date(2026, 3, 31, 23, 59, 59)
            ' Clicking Show opens a Report form. The newest one in Application.OpenForms is taken
            ' to be the one just opened.
            Part(Of Button)(form, "ButtonShowReport").PerformClick()
            Dim shown As Report = Application.OpenForms.OfType(Of Report)().Last()
            ' The viewer's source is taken as a ReportDocument before the Report form closes; the
            ' asserts below then read that document.
            Dim document As ReportDocument = DirectCast(Part(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)(shown, "CrystalReportViewer1").ReportSource, ReportDocument)
            shown.Close()
            Assert.EndsWith("CrystalReportHotelFoodSales.rpt", document.FileName)
            ' One data row is expected: invoice 1, Fried Rice, quantity 2, TOTAL 300 from 2 × 150,
            ' and a cash total of 300 matching the seeded CASH_AMOUNT. Invoice 2, marked V, must
            ' not appear.
            Assert.Equal({"1 Fried Rice 2 300 300"}, document.Tables(0).Rows.Cast(Of DataRow)().Select(Function(r) String.Join(" ", r("INVOICE_NUMBER"), r("PRODUCT_NAME"), r("QTY"), r("TOTAL"), r("TOTAL_CASH_AMOUNT"))))
            Assert.Empty(prompts.Messages)
        End Using
    End Sub
End Class
