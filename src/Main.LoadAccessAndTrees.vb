' Sets up the main window when it loads, for the signed-in user and for the one module named by
' the window title. Load reads the single AdminPage row of module switches, then the user's module
' and report access strings, and shows or hides menus by searching those strings for key text. For
' users other than admin, the branch for the titled module then fills two navigation trees, sets
' the background and reads module settings. Queries reuse the shared SqlText, cmd, da and ds
' objects, and results are kept in fields such as UserModuleAccess, LoadAt, InventoryStockZeroSale
' and SaleAutoCredit. Order matters: the culture is set before any date work, tree roots are added
' before their children are looked up, and every title comparison runs before the version text is
' appended to the title.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Threading
Imports System.Globalization
Imports System.Drawing.Printing
Imports System.IO.StringReader
Imports System.Windows.Forms.DataGridViewComboBoxColumn


Imports i00BindingList


Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form loads and does all setup in a fixed order: user-level checks, the
    ''' AdminPage module switches, the access strings, the per-module branch, then the title and
    ''' tree finishing steps. Everything sits inside one Try, so the first exception skips all later
    ''' steps, including the version suffix and tree expansion. The form then opens with whatever
    ''' was set up before the error.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            ' The suspend-track item and its separator line are shown only to the user named
            ' support. ToLower makes the name test case-insensitive, so Support or SUPPORT also
            ' match. Both lines use the same test, so the item and its divider always appear
            ' together.
            PMSTemporarySuspendTrackMenuItem.Visible = IIf(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.UserName.ToLower = "support", True, False)
            PMSTemporarySuspendTrackLineItem.Visible = IIf(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.UserName.ToLower = "support", True, False)
            CheckUserAccess()
            ' The thread culture is switched to en-US before any text or date work below. It
            ' governs the AM/PM text in the schedule label, how CDate reads a textual date, and
            ' the culture-sensitive ToLower and IndexOf calls later in this method.
            Dim ci As New Globalization.CultureInfo("en-US")
            Thread.CurrentThread.CurrentCulture = ci 'change culture info for date format.
            ' The status bar shows the user name and then the database name, each followed by four
            ' spaces of padding.
            ToolStripStatusLabel1.Text = ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.UserName + "    " + ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.DatabaseName + "    "
            PictureBoxCompanyLogo.Image = ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.CompanyLogo
            LabelCompany.Text = ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.companyTitle

            NoofMessage()

            Dim nodenew As New TreeNode()

            ' Any user type other than exactly Administrator loses the setup, administration and
            ' backup menus. An Advance User also passes this test, so for that type both blocks
            ' apply and the second only adds the company setup items to what is already hidden.
            If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.UserType <> "Administrator" Then
                SetupToolStripMenuItem.Visible = False
                ToolStripMenuItemAdministration.Visible = False
                DataBackupToolStripMenuItem.Visible = False
            End If
            If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.UserType = "Advance User" Then
                SetupToolStripMenuItem.Visible = False
                ToolStripMenuItemCompanySetup.Visible = False
                ToolStripMenuItemCompanySetupLine.Visible = False
            End If
            ' Only the first row of AdminPage is read. It holds the module switches, the
            ' status-bar and warning texts, and the start page. The shared SqlText, cmd and da are
            ' rebuilt here, and later queries in this method overwrite them in turn.
            SqlText = "SELECT Top 1 [InventoryModule],[AccommodationModule],[OfficeManagementModule],[LoginRecord],[PatientManagementModule],[AccountsModule],[StudentManagementModule],[WebPageCMSModule],[SystemWorning],[StartPage],[StatusLabelMessage],[HotelManagementModule],[AirlineManagementModule],[SCMModule] FROM [AdminPage]"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' Fill adds rows to an existing table instead of replacing them, so the cached
            ' AdminPage table is cleared first. Without this, a second load would leave the old
            ' row at index 0 and settings would be read from it.
            If Not ds.Tables("AdminPage") Is Nothing Then ds.Tables("AdminPage").Clear()
            da.Fill(ds, "AdminPage")
            ' Rows(0) needs AdminPage to hold at least one row. An empty table raises an exception
            ' here, and the Catch ends the load.
            With ds.Tables("AdminPage").Rows(0)
                ToolStripStatusLabelMessage.Text = .Item("StatusLabelMessage").ToString

                ' Each module menu is visible only when its AdminPage switch is true and the form
                ' title names that module, so one window shows at most one module's entry in each
                ' group. Example: with the title SCM and every switch true, only the SCM item is
                ' shown. VB's And evaluates both sides here, so CBool reads every switch even when
                ' the title does not match. A DBNull in any switch therefore throws, and the Catch
                ' aborts the load.
                ToolStripMenuItemPatientManagement.Visible = IIf(CBool(.Item("PatientManagementModule")) And Me.Text = "Patient Management", True, False)
                ToolStripMenuItemInventoryManagement.Visible = IIf(CBool(.Item("InventoryModule")) And Me.Text = "Inventory Management", True, False)
                ToolStripMenuItemOfficeManagement.Visible = IIf(CBool(.Item("OfficeManagementModule")) And Me.Text = "Office Management", True, False)
                ToolStripMenuItemStudentManagement.Visible = IIf(CBool(.Item("StudentManagementModule")) And Me.Text = "Student Management", True, False)
                ToolStripMenuItemHotelManagement.Visible = IIf(CBool(.Item("HotelManagementModule")) And Me.Text = "Hotel Management", True, False)
                ToolStripMenuItemAirlineManagement.Visible = IIf(CBool(.Item("AirlineManagementModule")) And Me.Text = "Airline Management", True, False)
                ToolStripMenuItemSCM.Visible = IIf(CBool(.Item("SCMModule")) And Me.Text = "SCM", True, False)
                ToolStripMenuItemAccountsManagement.Visible = IIf(CBool(.Item("AccountsModule")) And Me.Text = "Accounts Management", True, False)


                ' The Setup submenu entries follow the same switch-and-title rule, so each
                ' module's setup entry appears exactly when its main menu item does.
                ToolStripMenuItemInventoryManagementSetup.Visible = IIf(CBool(.Item("InventoryModule")) And Me.Text = "Inventory Management", True, False)
                ToolStripMenuItemOfficeManagementSetup.Visible = IIf(CBool(.Item("OfficeManagementModule")) And Me.Text = "Office Management", True, False)
                ToolStripMenuItemPatientManagementSetup.Visible = IIf(CBool(.Item("PatientManagementModule")) And Me.Text = "Patient Management", True, False)
                ToolStripMenuItemAccountsManagementSetup.Visible = IIf(CBool(.Item("AccountsModule")) And Me.Text = "Accounts Management", True, False)
                ToolStripMenuItemStudentManagementSetup.Visible = IIf(CBool(.Item("StudentManagementModule")) And Me.Text = "Student Management", True, False)
                ToolStripMenuItemHotelManagementSetup.Visible = IIf(CBool(.Item("HotelManagementModule")) And Me.Text = "Hotel Management", True, False)
                ToolStripMenuItemAirlineManagementSetup.Visible = IIf(CBool(.Item("AirlineManagementModule")) And Me.Text = "Airline Management", True, False)
                ToolStripMenuItemSCMSetup.Visible = IIf(CBool(.Item("SCMModule")) And Me.Text = "SCM", True, False)
                ToolStripMenuItemAccountsManagementSetup.Visible = IIf(CBool(.Item("AccountsModule")) And Me.Text = "Accounts Management", True, False)


                ' The separators beside the setup entries use the same test, so a hidden entry
                ' does not leave its divider behind.
                ToolStripMenuItemPatientManagementSetupLine.Visible = IIf(CBool(.Item("PatientManagementModule")) And Me.Text = "Patient Management", True, False)
                ToolStripMenuItemInventoryManagementLine.Visible = IIf(CBool(.Item("InventoryModule")) And Me.Text = "Inventory Management", True, False)
                ToolStripMenuItemOfficeManagementSetupLine.Visible = IIf(CBool(.Item("OfficeManagementModule")) And Me.Text = "Office Management", True, False)
                ToolStripMenuItemAccountsManagementSetupLine.Visible = IIf(CBool(.Item("AccountsModule")) And Me.Text = "Accounts Management", True, False)
                ToolStripMenuItemStudentManagementSetupLine.Visible = IIf(CBool(.Item("StudentManagementModule")) And Me.Text = "Student Management", True, False)
                ToolStripMenuItemAirlineManagementSetupLine.Visible = IIf(CBool(.Item("AirlineManagementModule")) And Me.Text = "Airline Management", True, False)
                ToolStripMenuItemSCMSetupLine.Visible = IIf(CBool(.Item("SCMModule")) And Me.Text = "SCM", True, False)
                ToolStripMenuItemAccountsManagementSetupLine.Visible = IIf(CBool(.Item("AccountsModule")) And Me.Text = "Accounts Management", True, False)


                ' The Administration entries and the separators after them repeat the same
                ' switch-and-title rule, so every group stays consistent for a given title.
                ToolStripMenuItemInventoryManagementAdmin.Visible = IIf(CBool(.Item("InventoryModule")) And Me.Text = "Inventory Management", True, False)
                ToolStripMenuItemOfficeManagementAdmin.Visible = IIf(CBool(.Item("OfficeManagementModule")) And Me.Text = "Office Management", True, False)
                ToolStripMenuItemPatientManagementAdmin.Visible = IIf(CBool(.Item("PatientManagementModule")) And Me.Text = "Patient Management", True, False)
                ToolStripMenuItemAccountsManagementAdmin.Visible = IIf(CBool(.Item("AccountsModule")) And Me.Text = "Accounts Management", True, False)
                ToolStripMenuItemStudentManagementAdmin.Visible = IIf(CBool(.Item("StudentManagementModule")) And Me.Text = "Student Management", True, False)
                ToolStripMenuItemHotelManagementAdmin.Visible = IIf(CBool(.Item("HotelManagementModule")) And Me.Text = "Hotel Management", True, False)
                ToolStripMenuItemAirlineManagementAdmin.Visible = IIf(CBool(.Item("AirlineManagementModule")) And Me.Text = "Airline Management", True, False)
                ToolStripMenuItemSCMAdmin.Visible = IIf(CBool(.Item("SCMModule")) And Me.Text = "SCM", True, False)
                ToolStripMenuItemAccountsManagementAdmin.Visible = IIf(CBool(.Item("AccountsModule")) And Me.Text = "Accounts Management", True, False)

                ToolStripMenuItemInventoryManagementAdminLine.Visible = IIf(CBool(.Item("InventoryModule")) And Me.Text = "Inventory Management", True, False)
                ToolStripMenuItemOfficeManagementAdminLine.Visible = IIf(CBool(.Item("OfficeManagementModule")) And Me.Text = "Office Management", True, False)
                ToolStripMenuItemPatientManagementAdminLine.Visible = IIf(CBool(.Item("PatientManagementModule")) And Me.Text = "Patient Management", True, False)
                ToolStripMenuItemAccountsManagementAdminLine.Visible = IIf(CBool(.Item("AccountsModule")) And Me.Text = "Accounts Management", True, False)
                ToolStripMenuItemStudentManagementAdminLine.Visible = IIf(CBool(.Item("StudentManagementModule")) And Me.Text = "Student Management", True, False)
                ToolStripMenuItemHotelManagementAdminLine.Visible = IIf(CBool(.Item("HotelManagementModule")) And Me.Text = "Hotel Management", True, False)
                ToolStripMenuItemAirlineManagementAdminLine.Visible = IIf(CBool(.Item("AirlineManagementModule")) And Me.Text = "Airline Management", True, False)
                ToolStripMenuItemSCMAdminLine.Visible = IIf(CBool(.Item("SCMModule")) And Me.Text = "SCM", True, False)
                ToolStripMenuItemAccountsManagementAdminLine.Visible = IIf(CBool(.Item("AccountsModule")) And Me.Text = "Accounts Management", True, False)

                ' The warning label and the start page come from the same AdminPage row. ToString
                ' turns a NULL column into an empty string instead of throwing. LoadAt keeps the
                ' start page in a field for use after loading.
                LabelSystemWorning.Text = .Item("SystemWorning").ToString
                LoadAt = .Item("StartPage").ToString
            End With
            ' The user's module and report access strings are fetched by user name. Each single
            ' quote in the name is doubled before it is placed inside the SQL literal, so a name
            ' such as ab'c is sent as 'ab''c' and the statement still parses.
            UserModuleAccess = GetSingleData("DBUsers", "USER_MODULE_ACCESS", "Select USER_MODULE_ACCESS From DBUSers Where USER_NAME='" + ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.UserName.Replace("'", "''") + "'")
            UserReportAccess = GetSingleData("DBUsers", "USER_REPORT_ACCESS", "Select USER_REPORT_ACCESS From DBUSers Where USER_NAME='" + ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.UserName.Replace("'", "''") + "'")

            ' If MainClose returns True, the End statement terminates the application immediately.
            ' Nothing later in Load runs, and no further form events are raised.
            If MainClose() = True Then End
            ' Access is tested with IndexOf, a case-sensitive substring search under the culture
            ' set above. A key that sits inside a longer key is also granted by the longer one, so
            ' "MenuItemSettingPMSTest" is looked up between # separators: a string holding only
            ' "MenuItemSettingPMSTestReport" must not match it. New keys should not be substrings of existing ones.
            ' UserModuleAccess must not be Nothing from here on.
            MenuItemSettingPMSDefaultSetting.Visible = IIf(UserModuleAccess.IndexOf("PMSDefaultSetting") = -1, False, True)
            ' Each module's default-setting entry is shown by its own access key, whatever the
            ' form title is. The SCM key is spelled SCM_DefaultSetting, with an underscore, unlike
            ' the others.
            MenuItemSettingInventoryDefaultSetting.Visible = IIf(UserModuleAccess.IndexOf("InventoryDefaultSetting") = -1, False, True)
            MenuItemSettingHRMDefaultSetting.Visible = IIf(UserModuleAccess.IndexOf("HRMDefaultSetting") = -1, False, True)
            MenuItemSettingStudentDefaultSetting.Visible = IIf(UserModuleAccess.IndexOf("StudentDefaultSetting") = -1, False, True)
            MenuItemSettingHotelDefaultSetting.Visible = IIf(UserModuleAccess.IndexOf("HotelDefaultSetting") = -1, False, True)
            MenuItemSettingAirlineDefaultSetting.Visible = IIf(UserModuleAccess.IndexOf("AirlineDefaultSetting") = -1, False, True)
            MenuItemSettingSCMDefaultSetting.Visible = IIf(UserModuleAccess.IndexOf("SCM_DefaultSetting") = -1, False, True)
            ' Each accounts-link entry is gated by a key equal to its own item name, so granting
            ' an item means adding that item's name to the access string.
            MenuItemAccountsInventory.Visible = IIf(UserModuleAccess.IndexOf("MenuItemAccountsInventory") = -1, False, True)
            MenuItemAccountsPMS.Visible = IIf(UserModuleAccess.IndexOf("MenuItemAccountsPMS") = -1, False, True)
            MenuItemAccountsHotel.Visible = IIf(UserModuleAccess.IndexOf("MenuItemAccountsHotel") = -1, False, True)
            MenuItemAccountsAirlines.Visible = IIf(UserModuleAccess.IndexOf("MenuItemAccountsAirlines") = -1, False, True)
            MenuItemAccountsHRM.Visible = IIf(UserModuleAccess.IndexOf("MenuItemAccountsHRM") = -1, False, True)
            MenuItemAccountsStudent.Visible = IIf(UserModuleAccess.IndexOf("MenuItemAccountsStudent") = -1, False, True)
            MenuItemAccountsSCM.Visible = IIf(UserModuleAccess.IndexOf("MenuItemAccountsSCM") = -1, False, True)
            ' Everything from here down to the matching End If, including every per-module branch,
            ' runs only for users other than admin, compared case-insensitively. For admin, these
            ' setting items keep the visibility they had before Load. No tree nodes are added, no
            ' module background is set, and the inventory defaults are not loaded.
            If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.UserName.ToLower.ToString <> "admin" Then
                MenuItemSettingBankAccounts.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSettingBankAccounts") = -1, False, True)
                MenuItemSettingBranches.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSettingBranches") = -1, False, True)
                MenuItemSettingCharges.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSettingCharges") = -1, False, True)
                MenuItemSettingCompany.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSettingCompany") = -1, False, True)
                MenuItemSettingCustomer.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSettingCustomer") = -1, False, True)
                MenuItemSettingDepartments.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSettingDepartments") = -1, False, True)
                MenuItemSettingMembers.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSettingMembers") = -1, False, True)
                MenuItemSettingParty.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSettingParty") = -1, False, True)
                MenuItemUsersEdit.Visible = IIf(UserModuleAccess.IndexOf("MenuItemUsersEdit") = -1, False, True)
                ' The discount-limit item and its separator share one key, so granting
                ' MenuItemUserDiscountLimit shows both.
                MenuItemUserDiscountLimit.Visible = IIf(UserModuleAccess.IndexOf("MenuItemUserDiscountLimit") = -1, False, True)
                MenuItemUserDiscountLimitLine.Visible = IIf(UserModuleAccess.IndexOf("MenuItemUserDiscountLimit") = -1, False, True)
                MenuItemEditAppointment.Visible = IIf(UserModuleAccess.IndexOf("MenuItemEditAppointment") = -1, False, True)
                MenuItemDeleteCareofRFPayment.Visible = IIf(UserModuleAccess.IndexOf("MenuItemDeleteCareofRFPayment") = -1, False, True)
                MenuItemPMSTestReportDelivery.Visible = IIf(UserModuleAccess.IndexOf("MenuItemPMSTestReportDelivery") = -1, False, True)
                MenuItemTestReportDeliveryOnApproval.Visible = IIf(UserModuleAccess.IndexOf("MenuItemTestReportDeliveryOnApproval") = -1, False, True)
                MenuItemInventoryAdminEditSale.Visible = IIf(UserModuleAccess.IndexOf("MenuItemInventoryAdminEditSale") = -1, False, True)
                MenuItemEditAttendance.Visible = IIf(UserModuleAccess.IndexOf("MenuItemEditAttendance") = -1, False, True)
                ' The Patient Management branch is chosen by the exact title text. It sets the
                ' background and reveals both trees and the patient status label. It then sets
                ' menu visibility and builds the tree nodes. Top-level nodes must be added before
                ' the child blocks further down, because those blocks look the roots up by key.
                If Me.Text = "Patient Management" Then
                    Me.BackgroundImage = PictureBoxPatientManagement.BackgroundImage
                    TreeView1.Visible = True
                    TreeView2.Visible = True
                    ToolStripStatusLabelPatientMessage.Visible = True
                    ' Most main patient menus use their own keys, with three exceptions. The
                    ' payment/refund/expenses menu follows MainMenuPatientPayment, the Units menu
                    ' follows MainMenuBloodBankManagement, and the calculation menu follows
                    ' MainMenuPMSCalCulation.
                    MainMenuPatientRegistration.Visible = IIf(UserModuleAccess.IndexOf("MainMenuPatientRegistration") = -1, False, True)
                    MainMenuAccommodationAndOther.Visible = IIf(UserModuleAccess.IndexOf("MainMenuAccommodationAndOther") = -1, False, True)
                    MainMenuPatientDiagnosis.Visible = IIf(UserModuleAccess.IndexOf("MainMenuPatientDiagnosis") = -1, False, True)
                    MainMenuAdmittedPatient.Visible = IIf(UserModuleAccess.IndexOf("MainMenuAdmittedPatient") = -1, False, True)
                    MainMenuPatientChargeDistribution.Visible = IIf(UserModuleAccess.IndexOf("MainMenuPatientChargeDistribution") = -1, False, True)
                    MainMenuDoctorPrescription.Visible = IIf(UserModuleAccess.IndexOf("MainMenuDoctorPrescription") = -1, False, True)
                    MainMenuRegistrationRefund.Visible = IIf(UserModuleAccess.IndexOf("MainMenuRegistrationRefund") = -1, False, True)
                    MainMenuPatientPaymentRefundExpenses.Visible = IIf(UserModuleAccess.IndexOf("MainMenuPatientPayment") = -1, False, True)
                    MainMenuReportsAndPrinting.Visible = IIf(UserModuleAccess.IndexOf("MainMenuReportsAndPrinting") = -1, False, True)
                    MainMenuLIS.Visible = IIf(UserModuleAccess.IndexOf("MainMenuLIS") = -1, False, True)
                    MainMenuPACS.Visible = IIf(UserModuleAccess.IndexOf("MainMenuPACS") = -1, False, True)
                    MainMenuUnits.Visible = IIf(UserModuleAccess.IndexOf("MainMenuBloodBankManagement") = -1, False, True)
                    MainMenuLaboratoryReagentManagement.Visible = IIf(UserModuleAccess.IndexOf("MainMenuLaboratoryReagentManagement") = -1, False, True)
                    CalculationToolStripMenuItem.Visible = IIf(UserModuleAccess.IndexOf("MainMenuPMSCalCulation") = -1, False, True)

                    ' The queue-management node is added for every user who reaches this branch
                    ' and is always the first root of TreeView1. Nodes.Add(key, text) stores the
                    ' key as the node's Name, which the later Nodes(key) and Find(key, True) calls
                    ' use. The order of these Add calls sets the order of the roots on screen.
                    TreeView1.Nodes.Add("MenuPatientQueueManagement", "Patient Queue Management")
                    If UserModuleAccess.IndexOf("MainMenuPatientRegistration") <> -1 Then
                        TreeView1.Nodes.Add("MainMenuPatientRegistration", "Patient Info. & Registration")
                    End If
                    If UserModuleAccess.IndexOf("MainMenuPatientDiagnosis") <> -1 Then
                        TreeView1.Nodes.Add("MainMenuPatientDiagnosis", "Patient Diagnosis & Report")
                    End If
                    If UserModuleAccess.IndexOf("MainMenuAdmittedPatient") <> -1 Then
                        TreeView1.Nodes.Add("MainMenuAdmittedPatient", "Indoor Patient Management")
                    End If

                    ' Only the roots the user holds are added. The prescription and refund roots
                    ' get no children in this method.
                    If UserModuleAccess.IndexOf("MainMenuDoctorPrescription") <> -1 Then
                        TreeView1.Nodes.Add("MainMenuDoctorPrescription", "Doctor's Prescription")
                    End If
                    If UserModuleAccess.IndexOf("MainMenuRegistrationRefund") <> -1 Then
                        TreeView1.Nodes.Add("MainMenuRegistrationRefund", "Refund")
                    End If


                    ' The payment, charge distribution, reports, LIS, blood bank and reagent roots
                    ' go into TreeView2, so their children further down must be looked up in
                    ' TreeView2, not TreeView1.
                    If UserModuleAccess.IndexOf("MainMenuPatientPayment") <> -1 Then
                        TreeView2.Nodes.Add("MainMenuPatientPayment", "Due Receive & Payments")
                    End If

                    If UserModuleAccess.IndexOf("MainMenuPatientChargeDistribution") <> -1 Then
                        TreeView2.Nodes.Add("MainMenuPatientChargeDistribution", "Patient Charge Distribution")
                    End If
                    If UserModuleAccess.IndexOf("MainMenuReportsAndPrinting") <> -1 Then
                        TreeView2.Nodes.Add("MainMenuReportsAndPrinting", "Reports & Printing")
                    End If
                    If UserModuleAccess.IndexOf("MainMenuLIS") <> -1 Then
                        TreeView2.Nodes.Add("MainMenuLIS", "LIS (Laboratory Information System)")
                    End If

                    If UserModuleAccess.IndexOf("MainMenuBloodBankManagement") <> -1 Then
                        TreeView2.Nodes.Add("MainMenuBloodBankManagement", "Blood Bank Management")
                    End If
                    If UserModuleAccess.IndexOf("MainMenuLaboratoryReagentManagement") <> -1 Then
                        TreeView2.Nodes.Add("MainMenuLaboratoryReagentManagement", "Laboratory Reagent Management")
                    End If

                    ' One bold 9-point Arial font is shared by the main roots. Each line checks
                    ' for Nothing first, because Nodes(key) returns Nothing when the user's access
                    ' did not add that root. The queue-management, prescription, refund and
                    ' charge-distribution roots keep the default font and color.
                    Dim nodeNew1 As New Font("Arial", 9, FontStyle.Bold)

                    If Not IsNothing(TreeView1.Nodes("MainMenuPatientRegistration")) Then TreeView1.Nodes("MainMenuPatientRegistration").NodeFont = nodeNew1
                    If Not IsNothing(TreeView1.Nodes("MainMenuPatientRegistration")) Then TreeView1.Nodes("MainMenuPatientRegistration").ForeColor = Color.Black
                    If Not IsNothing(TreeView1.Nodes("MainMenuPatientDiagnosis")) Then TreeView1.Nodes("MainMenuPatientDiagnosis").NodeFont = nodeNew1
                    If Not IsNothing(TreeView1.Nodes("MainMenuPatientDiagnosis")) Then TreeView1.Nodes("MainMenuPatientDiagnosis").ForeColor = Color.Black
                    If Not IsNothing(TreeView1.Nodes("MainMenuAdmittedPatient")) Then TreeView1.Nodes("MainMenuAdmittedPatient").NodeFont = nodeNew1
                    If Not IsNothing(TreeView1.Nodes("MainMenuAdmittedPatient")) Then TreeView1.Nodes("MainMenuAdmittedPatient").ForeColor = Color.Black
                    If Not IsNothing(TreeView2.Nodes("MainMenuPatientPayment")) Then TreeView2.Nodes("MainMenuPatientPayment").NodeFont = nodeNew1
                    If Not IsNothing(TreeView2.Nodes("MainMenuPatientPayment")) Then TreeView2.Nodes("MainMenuPatientPayment").ForeColor = Color.Black
                    If Not IsNothing(TreeView2.Nodes("MainMenuReportsAndPrinting")) Then TreeView2.Nodes("MainMenuReportsAndPrinting").NodeFont = nodeNew1
                    If Not IsNothing(TreeView2.Nodes("MainMenuReportsAndPrinting")) Then TreeView2.Nodes("MainMenuReportsAndPrinting").ForeColor = Color.Black
                    If Not IsNothing(TreeView2.Nodes("MainMenuLIS")) Then TreeView2.Nodes("MainMenuLIS").NodeFont = nodeNew1
                    If Not IsNothing(TreeView2.Nodes("MainMenuLIS")) Then TreeView2.Nodes("MainMenuLIS").ForeColor = Color.Black
                    If Not IsNothing(TreeView2.Nodes("MainMenuBloodBankManagement")) Then TreeView2.Nodes("MainMenuBloodBankManagement").NodeFont = nodeNew1
                    If Not IsNothing(TreeView2.Nodes("MainMenuBloodBankManagement")) Then TreeView2.Nodes("MainMenuBloodBankManagement").ForeColor = Color.Black
                    If Not IsNothing(TreeView2.Nodes("MainMenuLaboratoryReagentManagement")) Then TreeView2.Nodes("MainMenuLaboratoryReagentManagement").NodeFont = nodeNew1
                    If Not IsNothing(TreeView2.Nodes("MainMenuLaboratoryReagentManagement")) Then TreeView2.Nodes("MainMenuLaboratoryReagentManagement").ForeColor = Color.Black

                    ' Most patient setting items use their own keys, with three exceptions. The
                    ' staff item follows MenuItemSettingPMSDoctor, the service item follows
                    ' CanAddServiceFromRegistration, and the B2B item follows
                    ' MenuItemSettingPMSCharges.
                    MenuItemSettingPMSDepartments.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSettingPMSDepartments") = -1, False, True)
                    MenuItemSettingStaffOrProfessionals.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSettingPMSDoctor") = -1, False, True)
                    MenuItemSettingPMSCareOf.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSettingPMSCareOf") = -1, False, True)
                    MenuItemSettingPMSTestReport.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSettingPMSTestReport") = -1, False, True)
                    MenuItemSettingPMSTest.Visible = IIf(("#" & UserModuleAccess & "#").IndexOf("#MenuItemSettingPMSTest#") = -1, False, True)
                    MenuItemSettingPMSService.Visible = IIf(UserModuleAccess.IndexOf("CanAddServiceFromRegistration") = -1, False, True)
                    MenuItemSettingAccommodation.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSettingAccommodation") = -1, False, True)
                    MenuItemSettingB2BSetup.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSettingPMSCharges") = -1, False, True)
                    MenuItemSettingReports.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSettingReports") = -1, False, True)
                    MenuItemSettingPMSForms.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSettingPMSForms") = -1, False, True)
                    ' The outdoor ticket and hospital registration menu items need only their own
                    ' keys. Their tree nodes under the registration root need the root key as
                    ' well.
                    MenuItemOutdoorTicket.Visible = IIf(UserModuleAccess.IndexOf("MenuItemOutdoorTicket") = -1, False, True)
                    MenuItemHospitalRegistration.Visible = IIf(UserModuleAccess.IndexOf("MenuItemHospitalRegistration") = -1, False, True)
                    ' Find(key, True) searches the whole tree and returns an array; (0) takes the
                    ' first match and throws if the array is empty. The registration root exists
                    ' exactly when MainMenuPatientRegistration is in the access string. Each child
                    ' block repeats that test, so the lookup always finds the root. Removing the
                    ' root test from any child condition would let Find(...)(0) throw and abort
                    ' the load.
                    If UserModuleAccess.IndexOf("MainMenuPatientRegistration") <> -1 And UserModuleAccess.IndexOf("MenuItemOutdoorTicket") <> -1 Then
                        CType((TreeView1.Nodes.Find("MainMenuPatientRegistration", True)(0)), TreeNode).Nodes.Add("MenuItemOutdoorTicket", "Outdoor Ticket")
                    End If
                    If UserModuleAccess.IndexOf("MainMenuPatientRegistration") <> -1 And UserModuleAccess.IndexOf("MenuItemHospitalRegistration") <> -1 Then
                        CType((TreeView1.Nodes.Find("MainMenuPatientRegistration", True)(0)), TreeNode).Nodes.Add("MenuItemHospitalRegistration", "Diagnostic Registration")
                    End If
                    ' The OPD item has no key of its own: both its menu visibility and its tree
                    ' node follow MenuItemHospitalRegistration.
                    MenuItemOPD.Visible = IIf(UserModuleAccess.IndexOf("MenuItemHospitalRegistration") = -1, False, True)
                    If UserModuleAccess.IndexOf("MainMenuPatientRegistration") <> -1 And UserModuleAccess.IndexOf("MenuItemHospitalRegistration") <> -1 Then
                        CType((TreeView1.Nodes.Find("MainMenuPatientRegistration", True)(0)), TreeNode).Nodes.Add("MenuItemOPD", "OPD Registration")
                    End If
                    ' This second assignment replaces the earlier one, so the IPD admission menu
                    ' ends up following MenuItemHospitalRegistration. Its own key,
                    ' MainMenuAccommodationAndOther, still matters for the tree node below, which
                    ' needs all three keys.
                    MainMenuAccommodationAndOther.Visible = IIf(UserModuleAccess.IndexOf("MenuItemHospitalRegistration") = -1, False, True)

                    If UserModuleAccess.IndexOf("MainMenuPatientRegistration") <> -1 And UserModuleAccess.IndexOf("MainMenuAccommodationAndOther") <> -1 And UserModuleAccess.IndexOf("MenuItemHospitalRegistration") <> -1 Then
                        CType((TreeView1.Nodes.Find("MainMenuPatientRegistration", True)(0)), TreeNode).Nodes.Add("MainMenuAccommodationAndOther", "IPD, Admission & Billing")
                    End If
                    ' The patient information menu item follows its own key. Its tree node, like
                    ' the clinical history, messages and service queue status nodes, is gated only
                    ' by the registration root and MenuItemHospitalRegistration.
                    MenuItemPatientInformation.Visible = IIf(UserModuleAccess.IndexOf("MenuItemPatientInformation") = -1, False, True)
                    If UserModuleAccess.IndexOf("MainMenuPatientRegistration") <> -1 And UserModuleAccess.IndexOf("MenuItemHospitalRegistration") <> -1 Then
                        CType((TreeView1.Nodes.Find("MainMenuPatientRegistration", True)(0)), TreeNode).Nodes.Add("MenuItemPatientInformation", "Patient Information & ID Card")
                    End If
                    MenuItemClinicalHistory.Visible = IIf(UserModuleAccess.IndexOf("MenuItemClinicalHistory") = -1, False, True)
                    If UserModuleAccess.IndexOf("MainMenuPatientRegistration") <> -1 And UserModuleAccess.IndexOf("MenuItemHospitalRegistration") <> -1 Then
                        CType((TreeView1.Nodes.Find("MainMenuPatientRegistration", True)(0)), TreeNode).Nodes.Add("MenuItemClinicalHistory", "Patient Clinical History")
                    End If

                    ' The messages and service queue status entries exist only as tree nodes here;
                    ' no menu visibility is set for them. The queue status node key is spelled
                    ' MenueItemPatientServiceQueueStatus, and any lookup by that key must use the
                    ' same spelling.
                    If UserModuleAccess.IndexOf("MainMenuPatientRegistration") <> -1 And UserModuleAccess.IndexOf("MenuItemHospitalRegistration") <> -1 Then
                        CType((TreeView1.Nodes.Find("MainMenuPatientRegistration", True)(0)), TreeNode).Nodes.Add("MenuItemPatientMessages", "Patient Messages")
                    End If
                    If UserModuleAccess.IndexOf("MainMenuPatientRegistration") <> -1 And UserModuleAccess.IndexOf("MenuItemHospitalRegistration") <> -1 Then
                        CType((TreeView1.Nodes.Find("MainMenuPatientRegistration", True)(0)), TreeNode).Nodes.Add("MenueItemPatientServiceQueueStatus", "Patient Service Queue Status")
                    End If

                    ' Under the diagnosis root, the sample collection, lab sample collection,
                    ' three automatic report formats, Word format and unprepared report nodes are
                    ' all gated by MenuItemSampleCollection, even where the menu item uses a
                    ' different key. Example: an access string with
                    ' MenuItemTestReportGenerationAuto but without MenuItemSampleCollection shows
                    ' the menu item but adds no tree node.
                    MenuItemSampleCollection.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSampleCollection") = -1, False, True)
                    If UserModuleAccess.IndexOf("MainMenuPatientDiagnosis") <> -1 And UserModuleAccess.IndexOf("MenuItemSampleCollection") <> -1 Then
                        CType((TreeView1.Nodes.Find("MainMenuPatientDiagnosis", True)(0)), TreeNode).Nodes.Add("MenuItemSampleCollection", "Sample Collection")
                    End If
                    MenuItemLabSampleCollection.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSampleCollection") = -1, False, True)
                    If UserModuleAccess.IndexOf("MainMenuPatientDiagnosis") <> -1 And UserModuleAccess.IndexOf("MenuItemSampleCollection") <> -1 Then
                        CType((TreeView1.Nodes.Find("MainMenuPatientDiagnosis", True)(0)), TreeNode).Nodes.Add("MenuItemLabSampleCollection", "Lab Sample Collection")
                    End If
                    MenuItemTestReportGenerationAuto.Visible = IIf(UserModuleAccess.IndexOf("MenuItemTestReportGenerationAuto") = -1, False, True)
                    If UserModuleAccess.IndexOf("MainMenuPatientDiagnosis") <> -1 And UserModuleAccess.IndexOf("MenuItemSampleCollection") <> -1 Then
                        CType((TreeView1.Nodes.Find("MainMenuPatientDiagnosis", True)(0)), TreeNode).Nodes.Add("MenuItemTestReportGenerationAuto", "Test Report Generation")
                    End If
                    ' The menu items for formats 2 and 3 share the
                    ' MenuItemTestReportGenerationAuto key; this code tests no separate keys for
                    ' them.
                    MenuItemTestReportGenerationAuto2.Visible = IIf(UserModuleAccess.IndexOf("MenuItemTestReportGenerationAuto") = -1, False, True)
                    MenuItemTestReportGenerationAuto3.Visible = IIf(UserModuleAccess.IndexOf("MenuItemTestReportGenerationAuto") = -1, False, True)
                    If UserModuleAccess.IndexOf("MainMenuPatientDiagnosis") <> -1 And UserModuleAccess.IndexOf("MenuItemSampleCollection") <> -1 Then
                        CType((TreeView1.Nodes.Find("MainMenuPatientDiagnosis", True)(0)), TreeNode).Nodes.Add("MenuItemTestReportGenerationAuto2", "Test Report Generation (Format 2)")
                        CType((TreeView1.Nodes.Find("MainMenuPatientDiagnosis", True)(0)), TreeNode).Nodes.Add("MenuItemTestReportGenerationAuto3", "Test Report Generation (Format 3)")
                    End If
                    MenuItemTestReportGenerationWord.Visible = IIf(UserModuleAccess.IndexOf("MenuItemTestReportGenerationWord") = -1, False, True)
                    If UserModuleAccess.IndexOf("MainMenuPatientDiagnosis") <> -1 And UserModuleAccess.IndexOf("MenuItemSampleCollection") <> -1 Then
                        CType((TreeView1.Nodes.Find("MainMenuPatientDiagnosis", True)(0)), TreeNode).Nodes.Add("MenuItemTestReportGenerationWord", "Test Report Generation (Word Support)")
                    End If
                    ' AnyID is the only diagnosis child gated by its own key. The key is spelled
                    ' Geneation, and the access string must contain that exact text.
                    MenuItemTestReportGeneationAnyID.Visible = IIf(UserModuleAccess.IndexOf("MenuItemTestReportGeneationAnyID") = -1, False, True)
                    If UserModuleAccess.IndexOf("MainMenuPatientDiagnosis") <> -1 And UserModuleAccess.IndexOf("MenuItemTestReportGeneationAnyID") <> -1 Then
                        CType((TreeView1.Nodes.Find("MainMenuPatientDiagnosis", True)(0)), TreeNode).Nodes.Add("MenuItemTestReportGeneationAnyID", "Test Report Generation (AnyID)")
                    End If
                    MenuItemUnpreparedTestReport.Visible = IIf(UserModuleAccess.IndexOf("MenuItemUnpreparedTestReport") = -1, False, True)
                    If UserModuleAccess.IndexOf("MainMenuPatientDiagnosis") <> -1 And UserModuleAccess.IndexOf("MenuItemSampleCollection") <> -1 Then
                        CType((TreeView1.Nodes.Find("MainMenuPatientDiagnosis", True)(0)), TreeNode).Nodes.Add("MenuItemUnpreparedTestReport", "Unprepared Test Report")
                    End If

                    ' The report collection and lab test adjustment nodes appear for anyone who
                    ' has the diagnosis root. The delivery, publish and status nodes also need
                    ' their own keys.
                    If UserModuleAccess.IndexOf("MainMenuPatientDiagnosis") <> -1 Then
                        CType((TreeView1.Nodes.Find("MainMenuPatientDiagnosis", True)(0)), TreeNode).Nodes.Add("MenuItemReportCollection", "Report Collection")
                    End If
                    If UserModuleAccess.IndexOf("MainMenuPatientDiagnosis") <> -1 And UserModuleAccess.IndexOf("MenuItemReportDelivery") <> -1 Then
                        CType((TreeView1.Nodes.Find("MainMenuPatientDiagnosis", True)(0)), TreeNode).Nodes.Add("MenuItemReportDelivery", "Report Delivery")
                    End If
                    If UserModuleAccess.IndexOf("MainMenuPatientDiagnosis") <> -1 Then
                        CType((TreeView1.Nodes.Find("MainMenuPatientDiagnosis", True)(0)), TreeNode).Nodes.Add("LabTestAdjustmentToolStripMenuItem", "Lab Test Adjustment")
                    End If
                    If UserModuleAccess.IndexOf("MainMenuPatientDiagnosis") <> -1 And UserModuleAccess.IndexOf("MenuItemTestReportPublish") <> -1 Then
                        CType((TreeView1.Nodes.Find("MainMenuPatientDiagnosis", True)(0)), TreeNode).Nodes.Add("MenuItemTestReportPublish", "Report Publish")
                    End If
                    If UserModuleAccess.IndexOf("MainMenuPatientDiagnosis") <> -1 And UserModuleAccess.IndexOf("MenuItemTestReportStatus") <> -1 Then
                        CType((TreeView1.Nodes.Find("MainMenuPatientDiagnosis", True)(0)), TreeNode).Nodes.Add("MenuItemTestReportStatus", "Report Status")
                    End If

                    ' The operation key is a prefix of the agreement key, so every occurrence of
                    ' the agreement key is removed before searching. Example:
                    ' MainMenuAdmittedPatient#MenuItemPatientOperationAgreement becomes
                    ' MainMenuAdmittedPatient#, the search fails, and the IPD management,
                    ' operation list and operation nodes are not added. If
                    ' #MenuItemPatientOperation is also present, they are added. Replace returns a
                    ' new string and leaves UserModuleAccess unchanged.
                    If UserModuleAccess.IndexOf("MainMenuAdmittedPatient") <> -1 And UserModuleAccess.Replace("MenuItemPatientOperationAgreement", "").IndexOf("MenuItemPatientOperation") <> -1 Then
                        CType((TreeView1.Nodes.Find("MainMenuAdmittedPatient", True)(0)), TreeNode).Nodes.Add("MainMenuIPDManagement", "Patient IPD Management")
                        CType((TreeView1.Nodes.Find("MainMenuAdmittedPatient", True)(0)), TreeNode).Nodes.Add("MenuItemPatientOperationList", "Patient Operation List")
                        CType((TreeView1.Nodes.Find("MainMenuAdmittedPatient", True)(0)), TreeNode).Nodes.Add("MenuItemPatientOperation", "Patient Operation")
                    End If

                    ' The agreement item tests its own longer key, which the shorter operation key
                    ' does not contain, so it is not granted by the operation key alone.
                    MenuItemPatientOperationAgreement.Visible = IIf(UserModuleAccess.IndexOf("MenuItemPatientOperationAgreement") = -1, False, True)
                    If UserModuleAccess.IndexOf("MainMenuAdmittedPatient") <> -1 And UserModuleAccess.IndexOf("MenuItemPatientOperationAgreement") <> -1 Then
                        CType((TreeView1.Nodes.Find("MainMenuAdmittedPatient", True)(0)), TreeNode).Nodes.Add("MenuItemPatientOperationAgreement", "Patient Operation Agreement")
                    End If

                    ' The operation menu item uses the same Replace step as the tree nodes above,
                    ' so it stays hidden when only the agreement key is present.
                    MenuItemPatientOperation.Visible = IIf(UserModuleAccess.Replace("MenuItemPatientOperationAgreement", "").IndexOf("MenuItemPatientOperation") = -1, False, True)
                    ' Patient progress is added for every user who has the admitted-patient root
                    ' and has no key of its own. Its separator further down tests
                    ' MenuItemPatientProgress instead.
                    If UserModuleAccess.IndexOf("MainMenuAdmittedPatient") <> -1 Then
                        CType((TreeView1.Nodes.Find("MainMenuAdmittedPatient", True)(0)), TreeNode).Nodes.Add("MenuItemPatientProgress", "Patient Progress")
                    End If


                    MenuItemPatientObservation.Visible = IIf(UserModuleAccess.IndexOf("MenuItemPatientObservation") = -1, False, True)
                    If UserModuleAccess.IndexOf("MainMenuAdmittedPatient") <> -1 And UserModuleAccess.IndexOf("MenuItemPatientObservation") <> -1 Then
                        CType((TreeView1.Nodes.Find("MainMenuAdmittedPatient", True)(0)), TreeNode).Nodes.Add("MenuItemPatientObservation", "Patient Observation")
                    End If

                    MenuItemPatientDischarge.Visible = IIf(UserModuleAccess.IndexOf("MenuItemPatientDischarge") = -1, False, True)
                    ' The discharge key also adds the death record node, whose key is spelled
                    ' ManuItemPatientDeathRecord.
                    If UserModuleAccess.IndexOf("MainMenuAdmittedPatient") <> -1 And UserModuleAccess.IndexOf("MenuItemPatientDischarge") <> -1 Then
                        CType((TreeView1.Nodes.Find("MainMenuAdmittedPatient", True)(0)), TreeNode).Nodes.Add("MenuItemPatientDischarge", "Patient Discharge")
                        CType((TreeView1.Nodes.Find("MainMenuAdmittedPatient", True)(0)), TreeNode).Nodes.Add("ManuItemPatientDeathRecord", "Patient Death Record")
                    End If
                    ' Under the payment root in TreeView2, the diagnostic due payment node and the
                    ' multi-track registration node share MenuItemRegistrationPayment. The
                    ' multi-track node has no menu visibility set here.
                    MenuItemRegistrationPayment.Visible = IIf(UserModuleAccess.IndexOf("MenuItemRegistrationPayment") = -1, False, True)
                    If UserModuleAccess.IndexOf("MainMenuPatientPayment") <> -1 And UserModuleAccess.IndexOf("MenuItemRegistrationPayment") <> -1 Then
                        CType((TreeView2.Nodes.Find("MainMenuPatientPayment", True)(0)), TreeNode).Nodes.Add("MenuItemRegistrationPayment", "Diagnostic Due Payment")
                    End If


                    If UserModuleAccess.IndexOf("MainMenuPatientPayment") <> -1 And UserModuleAccess.IndexOf("MenuItemRegistrationPayment") <> -1 Then
                        CType((TreeView2.Nodes.Find("MainMenuPatientPayment", True)(0)), TreeNode).Nodes.Add("RegistrationMultiTrackToolStripMenuItem", "Registration (Multi-Track Special CareOf)")
                    End If
                    MenuItemAccommodationOtherChargePayment.Visible = IIf(UserModuleAccess.IndexOf("MenuItemAccommodationOtherChargePayment") = -1, False, True)
                    If UserModuleAccess.IndexOf("MainMenuPatientPayment") <> -1 And UserModuleAccess.IndexOf("MenuItemAccommodationOtherChargePayment") <> -1 Then
                        CType((TreeView2.Nodes.Find("MainMenuPatientPayment", True)(0)), TreeNode).Nodes.Add("MenuItemAccommodationOtherChargePayment", "IPD Payments")
                    End If
                    ' RF admission has no key of its own: both its menu item and its tree node
                    ' follow MenuItemRFPayment.
                    MenuItemRFPayment.Visible = IIf(UserModuleAccess.IndexOf("MenuItemRFPayment") = -1, False, True)
                    MenuItemRFAdmission.Visible = IIf(UserModuleAccess.IndexOf("MenuItemRFPayment") = -1, False, True)
                    If UserModuleAccess.IndexOf("MainMenuPatientPayment") <> -1 And UserModuleAccess.IndexOf("MenuItemRFPayment") <> -1 Then
                        CType((TreeView2.Nodes.Find("MainMenuPatientPayment", True)(0)), TreeNode).Nodes.Add("MenuItemRFPayment", "RF - Diagnostic")
                        CType((TreeView2.Nodes.Find("MainMenuPatientPayment", True)(0)), TreeNode).Nodes.Add("MenuItemRFAdmission", "RF - IPD")
                    End If

                    MenuItemPatientChargePayment.Visible = IIf(UserModuleAccess.IndexOf("MenuItemPatientChargePayment") = -1, False, True)
                    If UserModuleAccess.IndexOf("MainMenuPatientPayment") <> -1 And UserModuleAccess.IndexOf("MenuItemPatientChargePayment") <> -1 Then
                        CType((TreeView2.Nodes.Find("MainMenuPatientPayment", True)(0)), TreeNode).Nodes.Add("MenuItemPatientChargePayment", "Patient Charge Payment")
                    End If

                    ' Fund In must be added before its three children, which find it by key. The
                    ' Fund In node and its children all use the same single test, so the Find in
                    ' each child block always has a node to return. Changing one of these
                    ' conditions without the others would make Find(...)(0) throw.
                    If UserModuleAccess.IndexOf("MainMenuPatientPayment") <> -1 Then
                        CType((TreeView2.Nodes.Find("MainMenuPatientPayment", True)(0)), TreeNode).Nodes.Add("FundInToolStripMenuItem", "Fund In")
                    End If
                    ' The calculation node and its user-wise net income child share one two-key
                    ' test. The child's Find therefore always locates the calculation node added
                    ' here.
                    If UserModuleAccess.IndexOf("MainMenuPatientPayment") <> -1 And UserModuleAccess.IndexOf("MainMenuPMSCalCulation") <> -1 Then
                        CType((TreeView2.Nodes.Find("MainMenuPatientPayment", True)(0)), TreeNode).Nodes.Add("CalculationToolStripMenuItem", "Calculation")
                    End If
                    If UserModuleAccess.IndexOf("MainMenuPatientPayment") <> -1 Then
                        CType((TreeView2.Nodes.Find("FundInToolStripMenuItem", True)(0)), TreeNode).Nodes.Add("CareOfAgentToolStripMenuItem", "Careof/Agent")
                    End If
                    If UserModuleAccess.IndexOf("MainMenuPatientPayment") <> -1 Then
                        CType((TreeView2.Nodes.Find("FundInToolStripMenuItem", True)(0)), TreeNode).Nodes.Add("PatientToolStripMenuItem1", "Patient")
                    End If
                    If UserModuleAccess.IndexOf("MainMenuPatientPayment") <> -1 Then
                        CType((TreeView2.Nodes.Find("FundInToolStripMenuItem", True)(0)), TreeNode).Nodes.Add("MiscellaneousToolStripMenuItem1", "Miscellaneous")
                    End If
                    If UserModuleAccess.IndexOf("MainMenuPatientPayment") <> -1 And UserModuleAccess.IndexOf("MainMenuPMSCalCulation") <> -1 Then
                        CType((TreeView2.Nodes.Find("CalculationToolStripMenuItem", True)(0)), TreeNode).Nodes.Add("UserWiseNetIncomeToolStripMenuItem", "User Wise NetIncome")
                    End If

                    ' The service reports, diagnostic reports, appointment slip, money receipt and
                    ' barcode nodes need only the reports root. The print documents and
                    ' delivery-on-approval nodes also need their own keys.
                    If UserModuleAccess.IndexOf("MainMenuReportsAndPrinting") <> -1 Then
                        CType((TreeView2.Nodes.Find("MainMenuReportsAndPrinting", True)(0)), TreeNode).Nodes.Add("MenuItemServiceReports", "Reports & Printing")
                    End If
                    If UserModuleAccess.IndexOf("MainMenuReportsAndPrinting") <> -1 Then
                        CType((TreeView2.Nodes.Find("MainMenuReportsAndPrinting", True)(0)), TreeNode).Nodes.Add("MenuItemPathologyReports", "Diagnostic Reports")
                    End If
                    If UserModuleAccess.IndexOf("MainMenuReportsAndPrinting") <> -1 Then
                        CType((TreeView2.Nodes.Find("MainMenuReportsAndPrinting", True)(0)), TreeNode).Nodes.Add("MenuItemAppointmentSlip", "Appointment Slip")
                    End If
                    If UserModuleAccess.IndexOf("MainMenuReportsAndPrinting") <> -1 Then
                        CType((TreeView2.Nodes.Find("MainMenuReportsAndPrinting", True)(0)), TreeNode).Nodes.Add("MenuItemMoneyReceipt", "Money Receipt")
                    End If
                    MenuItemPrintDocuments.Visible = IIf(UserModuleAccess.IndexOf("MenuItemPrintDocuments") = -1, False, True)
                    If UserModuleAccess.IndexOf("MainMenuReportsAndPrinting") <> -1 And UserModuleAccess.IndexOf("MenuItemPrintDocuments") <> -1 Then
                        CType((TreeView2.Nodes.Find("MainMenuReportsAndPrinting", True)(0)), TreeNode).Nodes.Add("MenuItemPrintDocuments", "Print Documents")
                    End If
                    If UserModuleAccess.IndexOf("MainMenuReportsAndPrinting") <> -1 Then
                        CType((TreeView2.Nodes.Find("MainMenuReportsAndPrinting", True)(0)), TreeNode).Nodes.Add("PrintBarcodeToolStripMenuItem", "Print Barcode")
                    End If
                    If UserModuleAccess.IndexOf("MainMenuReportsAndPrinting") <> -1 And UserModuleAccess.IndexOf("MenuItemTestReportDeliveryOnApproval") <> -1 Then
                        CType((TreeView2.Nodes.Find("MainMenuReportsAndPrinting", True)(0)), TreeNode).Nodes.Add("MenuItemTestReportDeliveryOnApproval", "Report Delivery On Approval")
                    End If

                    ' Under the LIS root, the import and export nodes each need the root key and
                    ' their own key. Their menu items follow the item key alone.
                    MenuItemPatientManagementImportData.Visible = IIf(UserModuleAccess.IndexOf("MenuItemPatientManagementImportData") = -1, False, True)
                    If UserModuleAccess.IndexOf("MainMenuLIS") <> -1 And UserModuleAccess.IndexOf("MenuItemPatientManagementImportData") <> -1 Then
                        CType((TreeView2.Nodes.Find("MainMenuLIS", True)(0)), TreeNode).Nodes.Add("MenuItemPatientManagementImportData", "Data Import")
                    End If
                    MenuItemPatientManagementExportData.Visible = IIf(UserModuleAccess.IndexOf("MenuItemPatientManagementExportData") = -1, False, True)
                    If UserModuleAccess.IndexOf("MainMenuLIS") <> -1 And UserModuleAccess.IndexOf("MenuItemPatientManagementExportData") <> -1 Then
                        CType((TreeView2.Nodes.Find("MainMenuLIS", True)(0)), TreeNode).Nodes.Add("MenuItemPatientManagementExportData", "Data Export")
                    End If


                    ' The blood donor and collection nodes, and the four reagent nodes below,
                    ' appear for anyone who holds the matching root key. No per-child key is
                    ' tested for them.
                    If UserModuleAccess.IndexOf("MainMenuBloodBankManagement") <> -1 Then
                        CType((TreeView2.Nodes.Find("MainMenuBloodBankManagement", True)(0)), TreeNode).Nodes.Add("BloodDonorToolStripMenuItem", "Blood Donor")
                    End If

                    If UserModuleAccess.IndexOf("MainMenuBloodBankManagement") <> -1 Then
                        CType((TreeView2.Nodes.Find("MainMenuBloodBankManagement", True)(0)), TreeNode).Nodes.Add("BloodDonationToolStripMenuItem", "Blood Collection")
                    End If

                    If UserModuleAccess.IndexOf("MainMenuLaboratoryReagentManagement") <> -1 Then
                        CType((TreeView2.Nodes.Find("MainMenuLaboratoryReagentManagement", True)(0)), TreeNode).Nodes.Add("ReAgentsToolStripMenuItem", "Reagent/Item List")
                    End If
                    If UserModuleAccess.IndexOf("MainMenuLaboratoryReagentManagement") <> -1 Then
                        CType((TreeView2.Nodes.Find("MainMenuLaboratoryReagentManagement", True)(0)), TreeNode).Nodes.Add("ReAgentReceiveToolStripMenuItem", "Reagent/Item Receive")
                    End If
                    If UserModuleAccess.IndexOf("MainMenuLaboratoryReagentManagement") <> -1 Then
                        CType((TreeView2.Nodes.Find("MainMenuLaboratoryReagentManagement", True)(0)), TreeNode).Nodes.Add("ReAgentAdjustmentToolStripMenuItem", "Reagent/Item Adjustment")
                    End If
                    If UserModuleAccess.IndexOf("MainMenuLaboratoryReagentManagement") <> -1 Then
                        CType((TreeView2.Nodes.Find("MainMenuLaboratoryReagentManagement", True)(0)), TreeNode).Nodes.Add("ReAgentUseToolStripMenuItem", "Reagent/Item Use")
                    End If

                    ' Lab test entry is a menu-only item; no tree node is built for it.
                    MenuItemLabTestEntry.Visible = IIf(UserModuleAccess.IndexOf("MenuItemLabTestEntry") = -1, False, True)

                    ' Separators are shown by access key, mostly the key of the entry they sit
                    ' beside. SubPMS16 tests plain MenuItemPatientOperation without the Replace
                    ' step used for the operation item, so the agreement key alone also shows it.
                    ToolStripSeparatorPMS1.Visible = IIf(UserModuleAccess.IndexOf("MainMenuPatientRegistration") = -1, False, True)
                    ToolStripSeparatorPMS2.Visible = IIf(UserModuleAccess.IndexOf("MainMenuAccommodationAndOther") = -1, False, True)
                    ToolStripSeparatorPMS3.Visible = IIf(UserModuleAccess.IndexOf("MainMenuPatientDiagnosis") = -1, False, True)
                    ToolStripSeparatorPMS4.Visible = IIf(UserModuleAccess.IndexOf("MainMenuAdmittedPatient") = -1, False, True)
                    ToolStripSeparatorPMS6.Visible = IIf(UserModuleAccess.IndexOf("MainMenuDoctorPrescription") = -1, False, True)
                    ToolStripSeparatorPMS8.Visible = IIf(UserModuleAccess.IndexOf("MainMenuPatientPayment") = -1, False, True)
                    ToolStripSeparatorPMS10.Visible = IIf(UserModuleAccess.IndexOf("MainMenuReportsAndPrinting") = -1, False, True)
                    ToolStripSeparatorPMS11.Visible = IIf(UserModuleAccess.IndexOf("MainMenuLIS") = -1, False, True)
                    ToolStripSeparatorPMS12.Visible = IIf(UserModuleAccess.IndexOf("MainMenuBloodBankManagement") = -1, False, True)
                    ToolStripSeparatorSubPMS2.Visible = IIf(UserModuleAccess.IndexOf("MenuItemHospitalRegistration") = -1, False, True)
                    ToolStripSeparatorSubPMS3.Visible = IIf(UserModuleAccess.IndexOf("MenuItemAddService") = -1, False, True)
                    ToolStripSeparatorSubPMS4.Visible = IIf(UserModuleAccess.IndexOf("MenuItemPatientInformation") = -1, False, True)
                    ToolStripSeparatorSubPMS5.Visible = IIf(UserModuleAccess.IndexOf("MenuItemClinicalHistory") = -1, False, True)
                    ToolStripSeparatorSubPMS6.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSampleCollection") = -1, False, True)
                    ToolStripSeparatorSubPMS71.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSampleCollection") = -1, False, True)
                    ToolStripSeparatorSubPMS7.Visible = IIf(UserModuleAccess.IndexOf("MenuItemLabTestEntry") = -1, False, True)
                    ToolStripSeparatorSubPMS8.Visible = IIf(UserModuleAccess.IndexOf("MenuItemTestReportGenerationAuto") = -1, False, True)
                    ToolStripSeparatorSubPMS82.Visible = IIf(UserModuleAccess.IndexOf("MenuItemTestReportGenerationAuto") = -1, False, True)
                    ToolStripSeparatorSubPMS9.Visible = IIf(UserModuleAccess.IndexOf("MenuItemTestReportGenerationWord") = -1, False, True)
                    ToolStripSeparatorSubPMS10.Visible = IIf(UserModuleAccess.IndexOf("MenuItemUnpreparedTestReport") = -1, False, True)
                    ToolStripSeparatorSubPMS111.Visible = IIf(UserModuleAccess.IndexOf("MenuItemTestReportGeneationAnyID") = -1, False, True)
                    ToolStripSeparatorSubPMS12.Visible = IIf(UserModuleAccess.IndexOf("MenuItemPatientProgress") = -1, False, True)
                    ToolStripSeparatorSubPMS13.Visible = IIf(UserModuleAccess.IndexOf("MenuItemPatientObservation") = -1, False, True)
                    ToolStripSeparatorSubPMS14.Visible = IIf(UserModuleAccess.IndexOf("MenuItemPatientDischarge") = -1, False, True)
                    ToolStripSeparatorSubPMS15.Visible = IIf(UserModuleAccess.IndexOf("MenuItemPatientOperationAgreement") = -1, False, True)
                    ToolStripSeparatorSubPMS16.Visible = IIf(UserModuleAccess.IndexOf("MenuItemPatientOperation") = -1, False, True)
                    ToolStripSeparatorSubPMS25.Visible = IIf(UserModuleAccess.IndexOf("MenuItemPrintDocuments") = -1, False, True)
                    ToolStripSeparatorSubPMS26.Visible = IIf(UserModuleAccess.IndexOf("MenuItemPatientManagementExportData") = -1, False, True)
                    ToolStripSeparatorSubPMS27.Visible = IIf(UserModuleAccess.IndexOf("MenuItemPatientManagementImportData") = -1, False, True)

                End If
                ' The inventory branch shows each menu by a key equal to its item name, with one
                ' exception: the add-item entry follows MenuItemDueReceive. The stock-in loan key
                ' keeps the spelling Prdouct.
                If Me.Text = "Inventory Management" Then
                    Me.BackgroundImage = PictureBoxInventoryManagement.BackgroundImage
                    MenuItemSettingInventoryProduct.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSettingInventoryProduct") = -1, False, True)
                    MenuItemSettingInventorySaleOffer.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSettingInventorySaleOffer") = -1, False, True)
                    MenuItemSettingInventoryIngredience.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSettingInventoryIngredience") = -1, False, True)
                    MenuItemSettingInventoryReports.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSettingInventoryReports") = -1, False, True)
                    MenuItemRequisition.Visible = IIf(UserModuleAccess.IndexOf("MenuItemRequisition") = -1, False, True)
                    MenuItemPriceQuotation.Visible = IIf(UserModuleAccess.IndexOf("MenuItemPriceQuotation") = -1, False, True)

                    MenuItemPurchaseOrderPrepare.Visible = IIf(UserModuleAccess.IndexOf("MenuItemPurchaseOrderPrepare") = -1, False, True)
                    MenuItemPurchaseOrderEdit.Visible = IIf(UserModuleAccess.IndexOf("MenuItemPurchaseOrderEdit") = -1, False, True)

                    MenuItemProductSale.Visible = IIf(UserModuleAccess.IndexOf("MenuItemProductSale") = -1, False, True)
                    MenuItemStockInLoanReturn.Visible = IIf(UserModuleAccess.IndexOf("MenuItemStockInLoanReturn") = -1, False, True)

                    MenuItemStockInPrdouctLoan.Visible = IIf(UserModuleAccess.IndexOf("MenuItemStockInPrdouctLoan") = -1, False, True)
                    MenuItemStockInProductReceive.Visible = IIf(UserModuleAccess.IndexOf("MenuItemStockInProductReceive") = -1, False, True)
                    MenuItemStockInSaleReturn.Visible = IIf(UserModuleAccess.IndexOf("MenuItemStockInSaleReturn") = -1, False, True)
                    MenuItemStockOutLoanReturn.Visible = IIf(UserModuleAccess.IndexOf("MenuItemStockOutLoanReturn") = -1, False, True)


                    MenuItemStockOutPartyReturn.Visible = IIf(UserModuleAccess.IndexOf("MenuItemStockOutPartyReturn") = -1, False, True)
                    MenuItemStockOutProductConsume.Visible = IIf(UserModuleAccess.IndexOf("MenuItemStockOutProductConsume") = -1, False, True)
                    MenuItemStockOutProductLoan.Visible = IIf(UserModuleAccess.IndexOf("MenuItemStockOutProductLoan") = -1, False, True)
                    MenuItemAddItem.Visible = IIf(UserModuleAccess.IndexOf("MenuItemDueReceive") = -1, False, True)
                    MenuItemSupplierPayment.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSupplierPayment") = -1, False, True)
                    MenuItemDuplicateInvoice.Visible = IIf(UserModuleAccess.IndexOf("MenuItemDuplicateInvoice") = -1, False, True)
                    MenuItemUserWiseNetIncome.Visible = IIf(UserModuleAccess.IndexOf("MenuItemUserWiseNetIncome") = -1, False, True)
                    MenuItemInventoryStatus.Visible = IIf(UserModuleAccess.IndexOf("MenuItemInventoryStatus") = -1, False, True)
                    MenuItemInventoryReports.Visible = IIf(UserModuleAccess.IndexOf("MenuItemInventoryReports") = -1, False, True)
                    ' The first row of DefaultSettingInventory supplies two flags. coalesce turns
                    ' a NULL SaleAutoCredit into 0 on the database side, while
                    ' InventoryStockZeroSale is read as stored. The cached table is cleared before
                    ' Fill for the same reason as AdminPage. An empty table makes Rows(0) throw,
                    ' which ends the load in the Catch.
                    SqlText = " select top 1 InventoryStockZeroSale, coalesce(SaleAutoCredit,0) as SaleAutoCredit from DefaultSettingInventory"
                    cmd = New OleDbCommand(SqlText, Conn)
                    da.SelectCommand = cmd
                    If Not ds.Tables("DefaultSettingInventory") Is Nothing Then ds.Tables("DefaultSettingInventory").Clear()
                    da.Fill(ds, "DefaultSettingInventory")
                    InventoryStockZeroSale = ds.Tables("DefaultSettingInventory").Rows(0)("InventoryStockZeroSale")
                    SaleAutoCredit = ds.Tables("DefaultSettingInventory").Rows(0)("SaleAutoCredit")
                End If
                ' Each Office Management menu follows a key equal to its own item name.
                If Me.Text = "Office Management" Then
                    Me.BackgroundImage = PictureBoxOfficeManagement.BackgroundImage
                    MenuItemSettingHRMMembers.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSettingHRMMembers") = -1, False, True)
                    MenuItemSettingHRMSalarySetup.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSettingHRMSalarySetup") = -1, False, True)
                    MenuItemSettingHRMReports.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSettingHRMReports") = -1, False, True)
                    MenuItemEmployeeEditJob.Visible = IIf(UserModuleAccess.IndexOf("MenuItemEmployeeEditJob") = -1, False, True)
                    MenuItemEmployeeJobAssign.Visible = IIf(UserModuleAccess.IndexOf("MenuItemEmployeeJobAssign") = -1, False, True)
                    MenuItemEmployeeLeaves.Visible = IIf(UserModuleAccess.IndexOf("MenuItemEmployeeLeaves") = -1, False, True)
                    MenuItemEmployeeSalary.Visible = IIf(UserModuleAccess.IndexOf("MenuItemEmployeeSalary") = -1, False, True)
                    MenuItemHRMReports.Visible = IIf(UserModuleAccess.IndexOf("MenuItemHRMReports") = -1, False, True)
                    MenuItemSMSEmailCommunication.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSMSEmailCommunication") = -1, False, True)
                    MenuImportAttendanceRecords.Visible = IIf(UserModuleAccess.IndexOf("MenuImportAttendanceRecords") = -1, False, True)
                End If

                ' Student Management menus follow keys equal to their item names. Apart from
                ' those, the branch only sets the background.
                If Me.Text = "Student Management" Then
                    Me.BackgroundImage = PictureBoxStudentManagement.BackgroundImage
                    MenuItemSettingStudentAcademicInfo.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSettingStudentAcademicInfo") = -1, False, True)
                    MenuItemSettingStudentSubjects.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSettingStudentSubjects") = -1, False, True)
                    MenuItemSettingStudentAcademicRegistration.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSettingStudentAcademicRegistration") = -1, False, True)
                    MenuItemSettingStudentReports.Visible = IIf(UserModuleAccess.IndexOf("MenuItemSettingStudentReports") = -1, False, True)
                    MenuItemStudentInformation.Visible = IIf(UserModuleAccess.IndexOf("MenuItemStudentInformation") = -1, False, True)
                    MenuItemStudentBillPayment.Visible = IIf(UserModuleAccess.IndexOf("MenuItemStudentBillPayment") = -1, False, True)
                    MenuItemStudentMarks.Visible = IIf(UserModuleAccess.IndexOf("MenuItemStudentMarks") = -1, False, True)
                    MenuItemStudentReports.Visible = IIf(UserModuleAccess.IndexOf("MenuItemStudentReports") = -1, False, True)

                End If
                ' Hotel Management only sets the background image. Its menus keep the visibility
                ' they had before this branch.
                If Me.Text = "Hotel Management" Then
                    Me.BackgroundImage = PictureBoxHotelManagement.BackgroundImage

                End If
                If Me.Text = "Airline Management" Then
                    Me.BackgroundImage = PictureBoxAirLineManagement.BackgroundImage
                    ' Each airline key is the item name without the MenuItemAirline_ prefix. For
                    ' example, MenuItemAirline_BankDeposit is gated by BankDeposit.
                    MenuItemAirline_EBTPaymentCollection.Visible = IIf(UserModuleAccess.IndexOf("EBTPaymentCollection") = -1, False, True)
                    MenuItemAirline_MailParcelSendMailParcel.Visible = IIf(UserModuleAccess.IndexOf("MailParcelSendMailParcel") = -1, False, True)
                    MenuItemAirline_MailParcelCreateCreditInvoice.Visible = IIf(UserModuleAccess.IndexOf("MailParcelCreateCreditInvoice") = -1, False, True)
                    MenuItemAirline_MailParcelEditCreditInvoice.Visible = IIf(UserModuleAccess.IndexOf("MailParcelEditCreditInvoice") = -1, False, True)
                    MenuItemAirline_MailParcelDueCollection.Visible = IIf(UserModuleAccess.IndexOf("MailParcelDueCollection") = -1, False, True)
                    MenuItemAirline_InvoiceCollectionCreateInvoice.Visible = IIf(UserModuleAccess.IndexOf("InvoiceCollectionCreateInvoice") = -1, False, True)
                    MenuItemAirline_MailCargoManifestLoading.Visible = IIf(UserModuleAccess.IndexOf("MailCargoManifestLoading") = -1, False, True)
                    MenuItemAirline_MailCargoManifestDestinationReceive.Visible = IIf(UserModuleAccess.IndexOf("MailCargoManifestDestinationReceive") = -1, False, True)
                    MenuItemAirline_MailCargoManifestCustomerReceive.Visible = IIf(UserModuleAccess.IndexOf("MailCargoManifestCustomerReceive") = -1, False, True)
                    MenuItemAirline_CollectionEntry.Visible = IIf(UserModuleAccess.IndexOf("CollectionEntry") = -1, False, True)
                    MenuItemAirline_BankDeposit.Visible = IIf(UserModuleAccess.IndexOf("BankDeposit") = -1, False, True)
                    MenuItemAirline_BankReconciliation.Visible = IIf(UserModuleAccess.IndexOf("BankReconciliation") = -1, False, True)
                    MenuItemAirline_MRAgencyInvoiceEntry.Visible = IIf(UserModuleAccess.IndexOf("MRAgencyInvoiceEntry") = -1, False, True)
                    MenuItemAirline_MRPaymentCollection.Visible = IIf(UserModuleAccess.IndexOf("MRPaymentCollection") = -1, False, True)
                    MenuItemAirline_MRTransactionTicker.Visible = IIf(UserModuleAccess.IndexOf("MRTransactionTicker") = -1, False, True)
                End If
                If Me.Text = "SCM" Then
                    Me.BackgroundImage = PictureBoxSCM.BackgroundImage
                    ' The three SCM department items take their captions from DefaultSettingSCM,
                    ' replacing whatever captions they had before.
                    MenuItemSCMDepartment1.Text = GetSingleData("DefaultSettingSCM", "Dept1Name", "select Dept1Name from DefaultSettingSCM")
                    MenuItemSCMDepartment2.Text = GetSingleData("DefaultSettingSCM", "Dept2Name", "select Dept2Name from DefaultSettingSCM")
                    MenuItemSCMDepartment3.Text = GetSingleData("DefaultSettingSCM", "Dept3Name", "select Dept3Name from DefaultSettingSCM")
                End If
                ' Accounts Management only sets the background image.
                If Me.Text = "Accounts Management" Then Me.BackgroundImage = PictureBoxAccountsManagement.BackgroundImage
            End If

            ' Stretch applies to whichever background image the module branch chose. If no branch
            ' set one, it applies to any image the form already had.
            Me.BackgroundImageLayout = ImageLayout.Stretch
            ' The version text from ERPForm's status label is appended to the title. Every Me.Text
            ' comparison in this method must run before this point. Afterwards the title reads,
            ' for example, SCM - Version: followed by the version, and no longer equals SCM.
            Me.Text = Me.Text + " - Version: " + ERPForm.ToolStripStatusLabelSoftwareVersion.Text
            ' Both trees are expanded once, after all nodes exist. Every root and nested child,
            ' such as the children under Fund In, is therefore open at startup.
            TreeView1.ExpandAll()
            TreeView2.ExpandAll()

            ' The schedule label starts empty and stays empty unless schedule checking is on for
            ' this user.
            LabelUserSchedule.Text = ""
            If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.UserScheduleCheck = True Then

                ' When schedule checking is on, the timer starts and the label shows the current
                ' time from the database server via getdate(), not the client clock. hh is the
                ' 12-hour clock and tt uses the en-US designator set at the start of Load, so
                ' 14:07 shows as 02:07 PM. If the value comes back as text, CDate also reads it
                ' under en-US, month before day.
                TimerUserScheduleCheck.Enabled = True
                Dim UserScheduleDate As Date
                UserScheduleDate = CDate(GetSingleData("AdminPage", "CurrentTime", "select top 1 getdate() as CurrentTime from AdminPage"))
                LabelUserSchedule.Text = UserScheduleDate.ToString("dd/MM/yyyy hh:mm tt")

            End If

        Catch ex As Exception
            ' Every failure in Load ends here. Only the exception message is shown, and the form
            ' stays open with the steps completed before the error.
            MessageBox.Show(ex.Message)
        End Try
    End Sub


End Class
