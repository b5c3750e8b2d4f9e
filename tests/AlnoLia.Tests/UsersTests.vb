Imports System.Reflection

''' <summary>The users jobs: the administrator adds a user on FormUsers; a user changes the password.</summary>
Public Class UsersTests
    ''' <summary>
    ''' VB exposes designer controls as properties, so this looks one up by name, public or not, and
    ''' casts it; a misspelt name makes GetProperty return Nothing and the call throws.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    ''' <summary>
    ''' Returns every message box text the login raised, so an empty list means it succeeded
    ''' silently; the globals LogIn sets stay in place for the caller to check.
    ''' </summary>
    Private Shared Function TryLogIn(ByVal user As String, ByVal password As String) As List(Of String)
        Using prompts As New Prompts, form As New LogIn
            form.Show()
            Part(Of TextBox)(form, "txtUserName").Text = user
            Part(Of TextBox)(form, "txtPassword").Text = password
            Part(Of Button)(form, "ButtonLogin").PerformClick()
            ' Runs pending window messages so the login's work and any message boxes finish before
            ' the forms are closed.
            Application.DoEvents()
            ' ToList copies the open forms first, because closing one changes
            ' Application.OpenForms during the loop.
            For Each chooser In Application.OpenForms.OfType(Of ERPForm)().ToList()
                chooser.Close()
            Next
            Return prompts.Messages
        End Using
    End Function

    <Fact>
    Public Sub TheAdministratorAddsAUserWhoThenLogsIn()
        TestDatabase.Fresh()
        ' Scalar is used here only to run the insert; its return value is ignored.
        TestDatabase.Scalar("insert into AlnoLiaModules (ModuleName, ItemName) values ('PMS', 'MenuItemPatientInformation')")
        Using prompts As New Prompts, form As New FormUsers
            ' The title is set before Show because Load runs on the first Show and may read it.
            form.Text = "Patient Management - Users"
            form.Show()
            Part(Of TextBox)(form, "txtUserName").Text = "nurse"
            Part(Of ComboBox)(form, "cboUserType").Text = "Normal User"
            Part(Of TextBox)(form, "txtPassword").Text = "n123"
            Part(Of TextBox)(form, "txtConfirmPassword").Text = "n123"
            Part(Of CheckBox)(form, "CheckBoxUSER_SYSTEM_ENTRY_STATUS").Checked = True
            Part(Of DateTimePicker)(form, "DateTimePickerUSER_SYSTEM_ENTRY_TILL").Value = Today.AddMonths(1)
            ' Row 0 is the module access row that the login at the end is expected to report as
            ' "MenuItemPatientInformation".
            Part(Of DataGridView)(form, "DataGridViewModuleAccess").Item("ModuleAccess", 0).Value = True
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Record saved properly."}, prompts.Messages.ToArray())
            Assert.Equal("1", Part(Of Label)(form, "LabelNumberofNormalUser").Text)
        End Using
        ' Cleared so the check below proves that LogIn set the name rather than Fresh.
        UserName = ""
        Assert.Empty(TryLogIn("nurse", "n123"))
        Assert.Equal("nurse", UserName)
        Assert.Equal("Normal User", UserType)
        Assert.Equal("MenuItemPatientInformation", UserModuleAccess)
    End Sub

    <Fact>
    Public Sub AUserChangesThePasswordAndLogsInWithTheNewOne()
        ' Fresh sets UserName to "admin", so the password being changed is admin's, whose stored
        ' password the test expects to be "admin".
        TestDatabase.Fresh()
        Using prompts As New Prompts, form As New ChangePassword
            form.Show()
            Part(Of TextBox)(form, "TextBoxOldPassword").Text = "wrong"
            Part(Of TextBox)(form, "txtPassword").Text = "s3cret"
            Part(Of TextBox)(form, "txtConfirmPassword").Text = "s3cret"
            ' The first click uses a wrong old password and must be refused before the second
            ' click succeeds; the expected messages follow this order.
            Part(Of Button)(form, "btnSave").PerformClick()
            Part(Of TextBox)(form, "TextBoxOldPassword").Text = "admin"
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Wrong Password", "Password has been Changed."}, prompts.Messages.ToArray())
        End Using
        ' After the change, the old password must fail and the new one must pass.
        Assert.Equal({"Invalid user or password"}, TryLogIn("admin", "admin").ToArray())
        Assert.Empty(TryLogIn("admin", "s3cret"))
        ' Checks that changing the password left the user type alone.
        Assert.Equal("Administrator", TestDatabase.Scalar("select USER_TYPE from DBUSERS where USER_NAME = 'admin'"))
    End Sub

    <Fact>
    Public Sub AUserIsMadeAdministratorWithAScheduleAndLogsInWithTheNewRights()
        TestDatabase.Fresh()
        ' Every schedule time is 12:00 AM, so with the schedule check switched on, the clerk's
        ' only window is empty and the first login is refused.
        TestDatabase.Scalar("update AdminPage set UserScheduleCheck = 1; insert into Members (LoginName, MemberName) values ('clerk', 'Rina Das');" &
            "insert into DBUSERS (USER_NAME, USER_PASSWORD, USER_TYPE, USER_SYSTEM_ENTRY_STATUS, USER_SYSTEM_ENTRY_TILL, USER_SYSTEM_ENTRY_SCHEDULE_NO, USER_SYSTEM_ENTRY_FROM_1, USER_SYSTEM_ENTRY_TO_1, USER_SYSTEM_ENTRY_FROM_2, USER_SYSTEM_ENTRY_TO_2, USER_SYSTEM_ENTRY_FROM_3, USER_SYSTEM_ENTRY_TO_3, CreditSale) " &
            "values ('clerk', 'c1', 'Normal User', 1, '2099-01-01', '1', '12:00 AM', '12:00 AM', '12:00 AM', '12:00 AM', '12:00 AM', '12:00 AM', 0)")
        Assert.Equal({"You are not in your Schedule time."}, TryLogIn("clerk", "c1").ToArray())
        ' Restored after the failed login so that FormUsers runs as the administrator.
        UserName = "admin"
        UserType = "Administrator"
        Using prompts As New Prompts, form As New FormUsers
            form.Text = "Office Management - Users"
            form.Show()
            ' Load lists the user; picked from the grid, the form shows the stored settings.
            Part(Of DataGridView)(form, "DataGridView1").Rows(0).Cells(0).Selected = True
            ' The private double-click handler is called through reflection, passing the form as
            ' sender, to load the selected row.
            form.GetType().GetMethod("DataGridView1_DoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {form, EventArgs.Empty})
            Assert.Equal("clerk Normal User Rina Das", Part(Of TextBox)(form, "txtUserName").Text & " " & Part(Of ComboBox)(form, "cboUserType").Text & " " & Part(Of Label)(form, "LabelMemberName").Text)
            Part(Of Button)(form, "ButtonAdmin").PerformClick()
            Part(Of ComboBox)(form, "ComboBoxUSER_SYSTEM_ENTRY_SCHEDULE_NO").Text = "1"
            Part(Of DateTimePicker)(form, "DateTimePickerUSER_SYSTEM_ENTRY_FROM_1").Value = Today
            ' Today is midnight, so adding 1439 minutes gives 23:59 and the window covers the
            ' whole day except its last minute.
            Part(Of DateTimePicker)(form, "DateTimePickerUSER_SYSTEM_ENTRY_TO_1").Value = Today.AddMinutes(1439)
            Part(Of Button)(form, "ButtonUpdate").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Record saved properly."}, prompts.Messages.ToArray())
            Assert.Equal("1", Part(Of Label)(form, "LabelNumberofAdmin").Text)
            ' The signature the chosen file gives is stored on the user's row, and removed again.
            form.GetType().GetMethod("SaveSignature", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {New Bitmap(30, 10)})
            ' SQLite's typeof returns 'blob' for stored bytes and 'null' once the value is
            ' cleared.
            Assert.Equal("blob", TestDatabase.Scalar("select typeof(USER_SIGN) from DBUSERS where USER_NAME = 'clerk'"))
            Part(Of Button)(form, "ButtonDeleteSignature").PerformClick()
            Assert.Equal("null", TestDatabase.Scalar("select typeof(USER_SIGN) from DBUSERS where USER_NAME = 'clerk'"))
            Part(Of Button)(form, "ButtonClearAll").PerformClick()
            Assert.Equal("", Part(Of TextBox)(form, "txtUserName").Text)
        End Using
        ' The same password now works, because the new schedule covers the current time; the user
        ' type and the full name from Members come back through the login globals.
        Assert.Empty(TryLogIn("clerk", "c1"))
        Assert.Equal("Administrator Rina Das", UserType & " " & UserFullName)
    End Sub

    <Fact>
    Public Sub OnlyAUserOnFileIsUpdatedOrGivenASignature()
        TestDatabase.Fresh()
        Using prompts As New Prompts, form As New FormUsers
            form.Text = "Office Management - Users"
            form.Show()
            Part(Of TextBox)(form, "txtUserName").Text = "nobody"
            Part(Of Button)(form, "ButtonUpdate").PerformClick()
            Part(Of Button)(form, "ButtonDeleteSignature").PerformClick()
            Application.DoEvents()
            ' Both buttons must refuse a name that is not on file, and the messages appear in
            ' click order.
            Assert.Equal({"Select user to update", "Select user first"}, prompts.Messages.ToArray())
        End Using
        ' SQLite returns count(*) as a 64-bit integer, so the expected value is 0L.
        Assert.Equal(0L, TestDatabase.Scalar("select count(*) from DBUSERS where USER_NAME = 'nobody'"))
    End Sub
End Class
