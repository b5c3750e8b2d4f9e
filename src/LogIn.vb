Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' The program's login: checks the user as the POS cashier login does, fills the signed-in
''' user's globals and opens the module chooser. Shown as a dialog by Main's Lock, it only
''' reports success.
''' </summary>
Public Class LogIn

    Private Sub ButtonLogin_Click(sender As Object, e As EventArgs) Handles ButtonLogin.Click
        Try
            ' Each empty box stops the login with focus moved to it, before any query runs.
            If txtUserName.Text = "" Then
                txtUserName.Focus()
                MessageBox.Show("Provide User Name", belnelor)
                Exit Sub
            End If
            If txtPassword.Text = "" Then
                txtPassword.Focus()
                MessageBox.Show("Provide Password", belnelor)
                Exit Sub
            End If
            ' The two ? are bound by position: user name first, password second.
            SqlText = "exec checkdbusers ?,?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@UserName", txtUserName.Text)
            cmd.Parameters.AddWithValue("@Password", txtPassword.Text)
            da.SelectCommand = cmd
            If (ds.Tables("DBUSERS") IsNot Nothing) Then ds.Tables("DBUSERS").Clear()
            da.Fill(ds, "DBUSERS")
            ' Any row returned by checkdbusers is taken as a valid name and password; no row stops
            ' the login.
            If ds.Tables("DBUSERS").Rows.Count < 1 Then
                MessageBox.Show("Invalid user or password", belnelor)
                txtPassword.Focus()
                Exit Sub
            End If

            ' CurrentDate comes from the database server, as in the cashier login. The user's full
            ' name is the Members row of the login name, the designation the latest job position.
            SqlText = "select top 1 *, cast(getdate() as date) as CurrentDate, (select top 1 MemberName from Members Where LoginName=DBUSERS.USER_NAME) as MemberName, (select top 1 EmployeePosition from EmployeeData Where EmployeeID=DBUSERS.USER_NAME order by JoiningDateTime desc) as EmployeePosition from DBUSERS Where [USER_NAME]=?"
            ' The settings row is read by login name alone, and only after the check above has
            ' passed.
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@UserName", txtUserName.Text)
            da.SelectCommand = cmd
            If (ds.Tables("DBUserSetting") IsNot Nothing) Then ds.Tables("DBUserSetting").Clear()
            da.Fill(ds, "DBUserSetting")
            ' The user must have USER_SYSTEM_ENTRY_STATUS true. A null there makes CBool throw,
            ' and the Catch below shows the message.
            If Not CBool(ds.Tables("DBUserSetting").Rows(0)("USER_SYSTEM_ENTRY_STATUS")) Then
                MessageBox.Show("You are not permitted to access.", belnelor)
                Exit Sub
            End If
            ' Access lasts through the USER_SYSTEM_ENTRY_TILL day itself, compared with the
            ' server's date: a till of today passes, one of yesterday stops the login.
            If CDate(ds.Tables("DBUserSetting").Rows(0)("USER_SYSTEM_ENTRY_TILL")) < CDate(ds.Tables("DBUserSetting").Rows(0)("CurrentDate")) Then
                MessageBox.Show("Inform admin to extend access permission date.", belnelor)
                Exit Sub
            End If

            ' This one AdminPage row decides schedule checking, login records, language, the email
            ' flag and the company title and logo. With no row, Rows(0) below throws into the
            ' Catch.
            SqlText = "Select top 1 SystemStatus,LoginRecord,SystemWorning, StartPage, coalesce(SystemLanguage, 'EN') as SystemLanguage, GETDATE() as CurrentDate,LicenseExpireDate, coalesce(SMSModule,0) as SMSModule, coalesce(EmailModule,'') as EmailModule, coalesce(UserScheduleCheck,0) as UserScheduleCheck, (select top 1 COMPANY_TITLE from Company) as COMPANY_TITLE, (select top 1 COMPANY_LOGO from Company) as COMPANY_LOGO from AdminPage"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If (ds.Tables("SystemStatus") IsNot Nothing) Then ds.Tables("SystemStatus").Clear()
            da.Fill(ds, "SystemStatus")

            ' coalesce turns a null flag into 0, so schedule checking is off unless it is set.
            UserScheduleCheck = CBool(ds.Tables("SystemStatus").Rows(0)("UserScheduleCheck"))
            ' The six bounds are filled and checked only when the flag is on; otherwise they keep
            ' whatever they held before.
            If UserScheduleCheck Then
                ' Each bound is today's date followed by the stored time, for UserInSchedule.
                With ds.Tables("DBUserSetting").Rows(0)
                    USER_SYSTEM_ENTRY_FROM_1 = .Item("CurrentDate") & " " & .Item("USER_SYSTEM_ENTRY_FROM_1")
                    USER_SYSTEM_ENTRY_TO_1 = .Item("CurrentDate") & " " & .Item("USER_SYSTEM_ENTRY_TO_1")
                    USER_SYSTEM_ENTRY_FROM_2 = .Item("CurrentDate") & " " & .Item("USER_SYSTEM_ENTRY_FROM_2")
                    USER_SYSTEM_ENTRY_TO_2 = .Item("CurrentDate") & " " & .Item("USER_SYSTEM_ENTRY_TO_2")
                    USER_SYSTEM_ENTRY_FROM_3 = .Item("CurrentDate") & " " & .Item("USER_SYSTEM_ENTRY_FROM_3")
                    USER_SYSTEM_ENTRY_TO_3 = .Item("CurrentDate") & " " & .Item("USER_SYSTEM_ENTRY_TO_3")
                End With
                If Main.UserInSchedule(LabelMessage) = False Then
                    MessageBox.Show("You are not in your Schedule time.", belnelor)
                    Exit Sub
                End If
            End If

            ' With login records on, the login and the machine it came from are kept (the office
            ' management report "OMS USER Machine Access").
            If Not IsDBNull(ds.Tables("SystemStatus").Rows(0)("LoginRecord")) AndAlso CBool(ds.Tables("SystemStatus").Rows(0)("LoginRecord")) Then
                ' A null LoginRecord counts as off. The MAC is the one ExistMacAddress returns,
                ' which is empty when no card qualifies.
                cmd = New OleDbCommand("Insert into UserLoginRecords (UserName, MachineName, MacAddress, LoginOn) values (?,?,?,getdate())", Conn)
                cmd.Parameters.AddWithValue("@UserName", ds.Tables("DBUserSetting").Rows(0)("USER_NAME").ToString)
                cmd.Parameters.AddWithValue("@MachineName", Environment.MachineName)
                cmd.Parameters.AddWithValue("@MacAddress", ExistMacAddress())
                ' The connection is opened only for this insert and closed after it.
                Conn.Open()
                cmd.ExecuteNonQuery()
                Conn.Close()
            End If
            ' These globals describe the signed-in user to the rest of the program. A null
            ' MemberName or EmployeePosition becomes empty text through ToString.
            With ds.Tables("DBUserSetting").Rows(0)
                UserName = .Item("USER_NAME").ToString
                UserType = .Item("USER_TYPE").ToString
                UserFullName = .Item("MemberName").ToString
                UserDesignation = .Item("EmployeePosition").ToString
                UserModuleAccess = .Item("USER_MODULE_ACCESS").ToString
                UserReportAccess = .Item("USER_REPORT_ACCESS").ToString
            End With
            With ds.Tables("SystemStatus").Rows(0)
                SystemLanguage = .Item("SystemLanguage").ToString
                ' EmailModule is text after coalesce, and only 1 or True turns it on.
                EMailModule = (.Item("EmailModule").ToString = "1" OrElse .Item("EmailModule").ToString = "True")
                companyTitle = .Item("COMPANY_TITLE").ToString
                ' A null logo leaves CompanyLogo as it was.
                If Not IsDBNull(.Item("COMPANY_LOGO")) Then CompanyLogo = ConvertBytesToImage(.Item("COMPANY_LOGO"))
            End With
            DatabaseName = Conn.Database
            ' Reports such as the money receipt are loaded from under this folder.
            ResourcePath = Application.StartupPath
            ' The password is cleared so the box is blank when this form is shown again.
            txtPassword.Text = ""

            ' As a dialog it only returns OK and leaves the rest to the caller. Shown on its own,
            ' it opens ERPForm and closes itself.
            If Me.Modal Then
                Me.DialogResult = DialogResult.OK
            Else
                ERPForm.Show()
                Me.Close()
            End If
        Catch ex As Exception
            ' Any failure above, including a missing row read through Rows(0), ends here with its
            ' message; nothing after the failing step is done.
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The MAC address of this machine's first working network card, stored with generated
    ''' reports as the machine that made them.
    ''' </summary>
    Public Shared Function ExistMacAddress() As String
        ' Cards are taken in the order GetAllNetworkInterfaces gives. The first that is up and not
        ' loopback wins, and its address is returned as hex digits without separators. If none
        ' qualifies, the result is an empty string.
        For Each Nic As System.Net.NetworkInformation.NetworkInterface In System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
            If Nic.OperationalStatus = System.Net.NetworkInformation.OperationalStatus.Up AndAlso Nic.NetworkInterfaceType <> System.Net.NetworkInformation.NetworkInterfaceType.Loopback Then
                Return Nic.GetPhysicalAddress().ToString()
            End If
        Next
        Return ""
    End Function

End Class
