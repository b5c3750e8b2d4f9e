Imports System.Reflection

''' <summary>The users jobs: the administrator adds a user on FormUsers; a user changes the password.</summary>
Public Class UsersTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    Private Shared Function TryLogIn(ByVal user As String, ByVal password As String) As List(Of String)
        Using prompts As New Prompts, form As New LogIn
            form.Show()
            Part(Of TextBox)(form, "txtUserName").Text = user
            Part(Of TextBox)(form, "txtPassword").Text = password
            Part(Of Button)(form, "ButtonLogin").PerformClick()
            Application.DoEvents()
            For Each chooser In Application.OpenForms.OfType(Of ERPForm)().ToList()
                chooser.Close()
            Next
            Return prompts.Messages
        End Using
    End Function

    <Fact>
    Public Sub TheAdministratorAddsAUserWhoThenLogsIn()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into AlnoLiaModules (ModuleName, ItemName) values ('PMS', 'MenuItemPatientInformation')")
        Using prompts As New Prompts, form As New FormUsers
            form.Text = "Patient Management - Users"
            form.Show()
            Part(Of TextBox)(form, "txtUserName").Text = "nurse"
            Part(Of ComboBox)(form, "cboUserType").Text = "Normal User"
            Part(Of TextBox)(form, "txtPassword").Text = "n123"
            Part(Of TextBox)(form, "txtConfirmPassword").Text = "n123"
            Part(Of CheckBox)(form, "CheckBoxUSER_SYSTEM_ENTRY_STATUS").Checked = True
            Part(Of DateTimePicker)(form, "DateTimePickerUSER_SYSTEM_ENTRY_TILL").Value = Today.AddMonths(1)
            Part(Of DataGridView)(form, "DataGridViewModuleAccess").Item("ModuleAccess", 0).Value = True
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Record saved properly."}, prompts.Messages.ToArray())
            Assert.Equal("1", Part(Of Label)(form, "LabelNumberofNormalUser").Text)
        End Using
        UserName = ""
        Assert.Empty(TryLogIn("nurse", "n123"))
        Assert.Equal("nurse", UserName)
        Assert.Equal("Normal User", UserType)
        Assert.Equal("MenuItemPatientInformation", UserModuleAccess)
    End Sub

    <Fact>
    Public Sub AUserChangesThePasswordAndLogsInWithTheNewOne()
        TestDatabase.Fresh()
        Using prompts As New Prompts, form As New ChangePassword
            form.Show()
            Part(Of TextBox)(form, "TextBoxOldPassword").Text = "wrong"
            Part(Of TextBox)(form, "txtPassword").Text = "s3cret"
            Part(Of TextBox)(form, "txtConfirmPassword").Text = "s3cret"
            Part(Of Button)(form, "btnSave").PerformClick()
            Part(Of TextBox)(form, "TextBoxOldPassword").Text = "admin"
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Wrong Password", "Password has been Changed."}, prompts.Messages.ToArray())
        End Using
        Assert.Equal({"Invalid user or password"}, TryLogIn("admin", "admin").ToArray())
        Assert.Empty(TryLogIn("admin", "s3cret"))
        Assert.Equal("Administrator", TestDatabase.Scalar("select USER_TYPE from DBUSERS where USER_NAME = 'admin'"))
    End Sub
End Class
