' Lets the signed-in user change their password, name, type and maximum discount percent. On load,
' the form fills its fields from the shared login state and reads the stored discount. On save, it
' first checks the old password with a query. It then validates the form and runs an update
' procedure. Commands, adapter, dataset, connection and the language setting are shared values
' from the imported module, so each step replaces the shared command before filling.
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Windows.Forms
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Public Class ChangePassword


    Dim userDS As DataSet

    Private Sub Users_GotFocus(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.GotFocus
    End Sub

    Private Sub Users_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized
        txtUserName.Text = ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.UserName
        cboUserType.Text = ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.UserType
        Call LoadData()


    End Sub

    Private Sub btnSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnSave.Click
        Dim StrSql As String
        Dim NewRecord As Integer

        Dim cmmd As OleDbCommand = New OleDbCommand(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.SqlText, ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.Conn)
        ' OleDb binds "?" placeholders by position, not by name, so the order of the AddWithValue
        ' calls below must match the procedure's parameter order.
        SqlText = "exec checkdbusers ?,?"
        ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@USER_NAME", txtUserName.Text)
        cmd.Parameters.AddWithValue("@USER_PASSWORD", TextBoxOldPassword.Text)
        da.SelectCommand = cmd
        ' Fill appends to an existing table, so clearing it stops rows from an earlier check being
        ' counted again.
        If Not ds.Tables("DBUSERS") Is Nothing Then
            ds.Tables("DBUSERS").Clear()
        End If
        da.Fill(ds, "DBUSERS")
        ' Zero rows means this name and old password pair was not found, so nothing is updated.
        If ds.Tables("DBUSERS").Rows.Count < 1 Then
            MessageBox.Show("Wrong Password")
            TextBoxOldPassword.Focus()
        Else
            ' NotValidData returns True when a field is wrong; it has already shown a message and
            ' focused that field.
            If NotValidData() Then
                Exit Sub
            End If
            StrSql = "exec updatedbusers ?,?,?,?,?"

            cmmd.CommandType = CommandType.Text
            cmmd.CommandText = StrSql
            cmmd.Parameters.AddWithValue("@NEW_USER_NAME", txtUserName.Text)
            cmmd.Parameters.AddWithValue("@USER_TYPE", cboUserType.Text)
            cmmd.Parameters.AddWithValue("@USER_PASSWORD", txtPassword.Text)
            cmmd.Parameters.AddWithValue("@USER_DISCOUNT_PERCENT", Val(TextBoxMaxDiscountPercent.Text))
            ' The fifth value is the logged-in name from the shared module, which can differ from
            ' txtUserName if the user edited it.
            cmmd.Parameters.AddWithValue("@USER_NAME", UserName)
            ' The connection is opened only around the update and closed on both the error and
            ' success paths.
            Conn.Open()
            Try
                NewRecord = cmmd.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Conn.Close()
                Exit Sub
            End Try
            Conn.Close()
            MessageBox.Show("Password has been Changed.", ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.belnelor)
        End If

    End Sub
    Private Sub LoadData()

        SqlText = "SELECT USER_DISCOUNT_PERCENT FROM DBUSERS where USER_NAME=?"
        cmd = New OleDbCommand(SqlText, Conn)
        ' Looks up the logged-in name rather than the text box, since this runs from Load before
        ' any edit.
        cmd.Parameters.AddWithValue("@USER_NAME", ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.UserName)
        da.SelectCommand = cmd

        If Not ds.Tables("USER_DISCOUNT_PERCENT") Is Nothing Then
            ds.Tables("USER_DISCOUNT_PERCENT").Clear()
        End If
        da.Fill(ds, "USER_DISCOUNT_PERCENT")

        ' Reads Rows(0), so a matching user row must exist; a NULL discount is shown as 0.
        TextBoxMaxDiscountPercent.Text = IIf(IsDBNull(ds.Tables("USER_DISCOUNT_PERCENT").Rows(0)("USER_DISCOUNT_PERCENT")), 0, ds.Tables("USER_DISCOUNT_PERCENT").Rows(0)("USER_DISCOUNT_PERCENT"))
        
    End Sub
    Private Function NotValidData() As Boolean

        Dim ValidOutput As Boolean = True

        If Trim(txtUserName.Text) = "" Then
            MessageBox.Show("Provide user name")
            ValidOutput = True
            txtUserName.Focus()
        ElseIf Trim(txtPassword.Text) = "" Then
            MessageBox.Show("Provide user password")
            ValidOutput = True
            txtPassword.Focus()
        ElseIf Trim(txtConfirmPassword.Text) = "" Then
            MessageBox.Show("Provide confirm password")
            ValidOutput = True
            txtConfirmPassword.Focus()
        ElseIf Trim(txtPassword.Text) <> Trim(txtConfirmPassword.Text) Then
            MessageBox.Show("Varify password")
            ValidOutput = True
            txtConfirmPassword.Focus()
        ElseIf Not IsNumeric(TextBoxMaxDiscountPercent.Text) Or Val(TextBoxMaxDiscountPercent.Text) > 100 Then
            MessageBox.Show("Provide value between 0 and 100")
            ValidOutput = True
            TextBoxMaxDiscountPercent.Focus()
        Else
            ValidOutput = False
        End If

        ' True means invalid, the opposite of what ValidOutput suggests.
        NotValidData = ValidOutput

    End Function
    Private Sub LanguageSettings(ByVal SystemLanguage As String)
        If SystemLanguage = "BN" Then
            LabelUserName.Text = "নাম"
            LabelUserType.Text = "ধরন"
            LabelOldPassword.Text = "পাসওয়ার্ড"
            LabelNewPassword.Text = "নতুন  পাসওয়ার্ড"
            LabelConfirmPassword.Text = "পুনঃ পাসওয়ার্ড"
            LabelMaxDiscount.Text = "সর্বচ্চ ডিসকাউন্ট"
            btnSave.Text = "সংরক্ষণ"

            ' Only labels placed directly on the form are enlarged, each by 3 in its own font
            ' unit, e.g. 9 becomes 12.
            For Each MyControl As Label In Me.Controls.OfType(Of Label)()
                MyControl.Font = New Font(MyControl.Font.Name, MyControl.Font.Size + 3, MyControl.Font.Style, MyControl.Font.Unit)
            Next
        Else
            LabelUserName.Text = "User Name"
            LabelUserType.Text = "User Type"
            LabelOldPassword.Text = "Password"
            LabelNewPassword.Text = "New Password"
            LabelConfirmPassword.Text = "Confirm Password"
            LabelMaxDiscount.Text = "Max Discount"
            ' The ampersand makes Alt+S press Save.
            btnSave.Text = "&Save"
        End If

    End Sub

    Private Sub FilterInventoryManagement_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Shown fires after Load, so captions are set once the data is already loaded.
        Call LanguageSettings(SystemLanguage)

    End Sub
End Class
