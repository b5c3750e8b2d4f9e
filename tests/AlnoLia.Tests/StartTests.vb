Imports System.Reflection

''' <summary>The start: LogIn, the module chooser, and Main's menus opening their screens.</summary>
Public Class StartTests
    ''' <summary>A designer control of a form (Friend in the program).</summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        ' Designer controls are reached by property name, including non-public ones. GetProperty
        ' returns Nothing for an unknown name, which then fails as a NullReferenceException, and a
        ' wrong T fails the DirectCast.
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    Private Shared Function TryLogIn(ByVal user As String, ByVal password As String) As List(Of String)
        ' Prompts is created before the form so that every message the login raises lands in its
        ' Messages list.
        Using prompts As New Prompts, form As New LogIn
            form.Show()
            Part(Of TextBox)(form, "txtUserName").Text = user
            Part(Of TextBox)(form, "txtPassword").Text = password
            Part(Of Button)(form, "ButtonLogin").PerformClick()
            ' Lets queued window messages and handlers run before the collected messages are
            ' returned.
            Application.DoEvents()
            Return prompts.Messages
        End Using
    End Function

    <Fact>
    Public Sub LogInAcceptsTheAdministratorAndFillsTheGlobals()
        TestDatabase.Fresh()
        ' The globals are cleared first so the asserts prove this login set them, not an earlier
        ' test.
        UserName = "" : UserType = "" : UserModuleAccess = ""
        Dim messages As List(Of String) = TryLogIn("admin", "admin")
        Assert.Empty(messages)
        Assert.Equal("admin", UserName)
        Assert.Equal("Administrator", UserType)
        Assert.Contains("MenuItemPatientInformation", UserModuleAccess)
        Assert.Equal("AlnoLia", companyTitle)
        ' Single fails if the chooser did not open or opened twice. Closing it keeps it out of
        ' later tests' OpenForms.
        Dim chooser As Form = Application.OpenForms.Cast(Of Form)().Single(Function(f) TypeOf f Is ERPForm)
        Assert.True(chooser.Visible)
        chooser.Close()
    End Sub

    <Fact>
    Public Sub LogInRefusesAWrongPasswordAndAnInactiveUser()
        TestDatabase.Fresh()
        UserName = ""
        Assert.Equal({"Invalid user or password"}, TryLogIn("admin", "wrong").ToArray())
        ' The order matters: first the inactive flag is checked, then, with the user active again,
        ' a past entry-till date.
        TestDatabase.Scalar("update DBUSERS set USER_SYSTEM_ENTRY_STATUS=0 where USER_NAME='admin'")
        Assert.Equal({"You are not permitted to access."}, TryLogIn("admin", "admin").ToArray())
        TestDatabase.Scalar("update DBUSERS set USER_SYSTEM_ENTRY_STATUS=1, USER_SYSTEM_ENTRY_TILL='2020-01-01 00:00:00' where USER_NAME='admin'")
        Assert.Equal({"Inform admin to extend access permission date."}, TryLogIn("admin", "admin").ToArray())
        ' After three refusals the global user name is still empty.
        Assert.Equal("", UserName)
    End Sub

    <Fact>
    Public Sub ModuleChooserOffersTheModulesAdminPageSwitchesOnUnderMainsNames()
        TestDatabase.Fresh()
        ' The hotel module is switched off, so it must be absent from the offered list.
        TestDatabase.Scalar("update AdminPage set HotelManagementModule=0")
        Using chooser As New ERPForm
            chooser.Show()
            ' Buttons are gathered from the form and one level of nested containers, keeping only
            ' visible ones. Sorting before comparing makes the layout order irrelevant.
            Dim offered = chooser.Controls.OfType(Of Button)().Concat(chooser.Controls.OfType(Of Control)().SelectMany(Function(c) c.Controls.OfType(Of Button)())).Where(Function(b) b.Visible).Select(Function(b) b.Text).ToList()
            Assert.Equal({"Accounts Management", "Airline Management", "Inventory Management", "Office Management", "Patient Management", "SCM", "Student Management"}, offered.OrderBy(Function(t) t).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub MainMenuItemsOpenTheirScreensAsChildren()
        TestDatabase.Fresh()
        Using prompts As New Prompts, main As New Main
            main.Text = "Patient Management"
            ' Each menu item maps to the type name of the child form it should open. Children
            ' accumulate, so each assert looks for its own type among all of them.
            For Each item In New Dictionary(Of String, String) From {
                    {"MenuItemClinicalHistory", "PMS_ClinicalHistory"},
                    {"MenuItemDuplicateInvoice", "SearchInvoice"},
                    {"MenuItemAirline_BankDeposit", "Airline_CollectionBankDeposit"},
                    {"MenuItemInventoryStatusStock", "InventoryStockStatus"},
                    {"MenuItemSettingStudentAcademicInfo", "SchoolInformation"},
                    {"ToolStripMenuItemHotelReports", "FilterHotelManagement"}}
                Part(Of ToolStripMenuItem)(main, item.Key).PerformClick()
                Assert.Contains(main.MdiChildren, Function(child) child.GetType().Name = item.Value)
            Next
        End Using
    End Sub
End Class
