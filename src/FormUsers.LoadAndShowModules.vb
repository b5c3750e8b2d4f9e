' Builds the user administration screen: on load it maximizes the form, runs a fixed query for
' non-admin users through LoadDataP, then fills the module-access grid from the AlnoLiaModules
' table. The product that decides which modules are shown is taken from the form title. Queries go
' through class-level fields (SqlText, cmd, da, ds, Conn) shared with the rest of the class. Each
' query therefore overwrites SqlText and the adapter's select command before filling its named
' table.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class FormUsers
    Inherits System.Windows.Forms.Form

    Private Sub FormUsers_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized

        ' The query excludes the 'admin' account and any USER_TYPE other than Administrator,
        ' Advance User and Normal User, so those users never reach LoadDataP's result.
        SqlText = "SELECT USER_NAME, USER_TYPE, USER_DISCOUNT_PERCENT,USER_MODULE_ACCESS,USER_REPORT_ACCESS, USER_SIGN, [USER_SYSTEM_ENTRY_STATUS],[USER_SYSTEM_ENTRY_TILL],[USER_SYSTEM_ENTRY_SCHEDULE_NO],[USER_SYSTEM_ENTRY_FROM_1],[USER_SYSTEM_ENTRY_TO_1],[USER_SYSTEM_ENTRY_FROM_2],[USER_SYSTEM_ENTRY_TO_2],[USER_SYSTEM_ENTRY_FROM_3],[USER_SYSTEM_ENTRY_TO_3],[USER_NOTE],USER_COMPUTER_ACCESS, CreditSale FROM DBUSERS where user_name<>'admin' and USER_TYPE in ('Administrator','Advance User','Normal User')"

        LoadDataP(SqlText)
        ' The product is the title text before the first hyphen, trimmed. A title such as "Hotel
        ' Management - Users" yields "Hotel Management", and a title with no hyphen is used whole.
        ShowAlnoLiaModules(Me.Text.Split("-"c)(0).Trim)
        ShowAlnoLiaReports(Me.Text.Split("-"c)(0).Trim)
    End Sub

    Private Sub FormUsers_GotFocus(sender As Object, e As EventArgs)
        ' Passes the save button to SecuritySetup each time this handler runs.
        SecuritySetup(btnSave)
    End Sub

    ''' <summary>
    ''' Lists every module item, then hides all of them except the ones belonging to the given
    ''' product and the shared Administration and SETTING items.
    ''' </summary>
    Private Sub ShowAlnoLiaModules(ByVal AlnoLiaModule As String)
        SqlText = "Select ModuleName,ItemName from AlnoLiaModules"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' Fill adds rows to an existing table, so the cached AlnoLiaModules rows are cleared
        ' first; otherwise each call would duplicate the list.
        If ds.Tables("AlnoLiaModules") IsNot Nothing Then
            ds.Tables("AlnoLiaModules").Clear()
        End If
        da.Fill(ds, "AlnoLiaModules")
        ' When the query returns no rows, the grid keeps whatever rows it already had.
        If ds.Tables("AlnoLiaModules").Rows.Count > 0 Then
            DataGridViewModuleAccess.Rows.Clear()
            With ds.Tables("AlnoLiaModules")
                ' j is the index of the grid row just added; because one row is added per data
                ' row, it always equals i.
                Dim j As Integer = 0
                For i As Integer = 0 To .Rows.Count - 1
                    DataGridViewModuleAccess.Rows.Add()
                    DataGridViewModuleAccess.Item("ModuleName", j).Value = .Rows(i)("ModuleName")
                    DataGridViewModuleAccess.Item("ItemName", j).Value = .Rows(i)("ItemName")
                    ' Each row starts hidden and is revealed only by a matching branch below. A
                    ' product name that matches no branch leaves only the shared rows visible.
                    DataGridViewModuleAccess.Rows(j).Visible = False
                    If AlnoLiaModule = "Patient Management" Then
                        ' For example, with "Patient Management" the PMS, AdministrationPMS and
                        ' SETTING_PMS rows become visible while the HRM rows stay hidden.
                        If .Rows(i)("ModuleName") = "PMS" Or .Rows(i)("ModuleName") = "AdministrationPMS" Or .Rows(i)("ModuleName") = "SETTING_PMS" Then
                            DataGridViewModuleAccess.Rows(j).Visible = True
                        End If
                    ElseIf AlnoLiaModule = "Office Management" Then
                        If .Rows(i)("ModuleName") = "HRM" Or .Rows(i)("ModuleName") = "AdministrationHRM" Or .Rows(i)("ModuleName") = "SETTING_HRM" Then
                            DataGridViewModuleAccess.Rows(j).Visible = True
                        End If
                    ElseIf AlnoLiaModule = "Inventory Management" Then
                        If .Rows(i)("ModuleName") = "Inventory" Or .Rows(i)("ModuleName") = "AdministrationInventory" Or .Rows(i)("ModuleName") = "SETTING_Inventory" Then
                            DataGridViewModuleAccess.Rows(j).Visible = True
                        End If

                    ElseIf AlnoLiaModule = "Student Management" Then
                        If .Rows(i)("ModuleName") = "Student" Or .Rows(i)("ModuleName") = "AdministrationStudent" Or .Rows(i)("ModuleName") = "SETTING_Student" Then
                            DataGridViewModuleAccess.Rows(j).Visible = True
                        End If

                    ElseIf AlnoLiaModule = "Airline Management" Then
                        If .Rows(i)("ModuleName") = "Airline" Or .Rows(i)("ModuleName") = "AdministrationAirline" Or .Rows(i)("ModuleName") = "SETTING_Airline" Then
                            DataGridViewModuleAccess.Rows(j).Visible = True
                        End If

                    ElseIf AlnoLiaModule = "SCM" Then
                        ' The SCM product matches four module names, including SupplyChain, where
                        ' the other products match three.
                        If .Rows(i)("ModuleName") = "SCM" Or .Rows(i)("ModuleName") = "SupplyChain" Or .Rows(i)("ModuleName") = "AdministrationSupplyChain" Or .Rows(i)("ModuleName") = "SETTING_SCM" Then
                            DataGridViewModuleAccess.Rows(j).Visible = True
                        End If

                    ElseIf AlnoLiaModule = "Accounts Management" Then
                        If .Rows(i)("ModuleName") = "Accounts" Or .Rows(i)("ModuleName") = "AdministrationAccounts" Or .Rows(i)("ModuleName") = "SETTING_Accounts" Then
                            DataGridViewModuleAccess.Rows(j).Visible = True
                        End If
                    ElseIf AlnoLiaModule = "Hotel Management" Then
                        If .Rows(i)("ModuleName") = "Hotel" Or .Rows(i)("ModuleName") = "AdministrationHotel" Or .Rows(i)("ModuleName") = "SETTING_Hotel" Then
                            DataGridViewModuleAccess.Rows(j).Visible = True
                        End If
                    End If
                    ' This check sits outside the product branches, so these rows show whatever
                    ' the product name is.
                    If .Rows(i)("ModuleName") = "Administration" Or .Rows(i)("ModuleName") = "SETTING" Then
                        DataGridViewModuleAccess.Rows(j).Visible = True
                    End If

                    j += 1
                Next
            End With

        End If

    End Sub
End Class
