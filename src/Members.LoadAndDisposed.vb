' Loads the form's lookup lists from the database into the shared DataSet `ds` and binds most of
' them to combo boxes; when the form is disposed, those tables are dropped. Each lookup follows
' the same steps: set SqlText, build a command on Conn, attach it to the one reused adapter `da`,
' clear any earlier table of that name, Fill, then bind through PopulateComboV2. If any step
' fails, the remaining lookups are skipped and only the exception message is shown.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class Members
    Inherits System.Windows.Forms.Form

	Private Sub Members_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed

		' Removes every table that the Load handler added to ds.
		ds.Tables.Clear()

	End Sub

    Private Sub Members_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


        Try
            ' Dropping all tables first means each Fill below builds its table again, with the
            ' columns of its own query.
            ds.Tables.Clear()

            SqlText = "select Status,Description from MemberStatus"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' Fill appends rows to an existing table, so clearing first keeps a reload from
            ' duplicating entries.
            If ds.Tables("MemberStatusEmployee1") IsNot Nothing Then ds.Tables("MemberStatusEmployee1").Clear()
            da.Fill(ds, "MemberStatusEmployee1")
            ' The combo is bound only when the query returned rows; with an empty result it keeps
            ' whatever source it already had.
            If ds.Tables("MemberStatusEmployee1").Rows.Count > 0 Then
                PopulateComboV2(ComboBoxStatus, ds.Tables("MemberStatusEmployee1"), "Description", "Status")
            End If


            'status
            SqlText = "SELECT Distinct HRStatus FROM EmployeeData"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("HRStatus") IsNot Nothing Then ds.Tables("HRStatus").Clear()
            da.Fill(ds, "HRStatus")
            If ds.Tables("HRStatus").Rows.Count > 0 Then
                PopulateComboV2(ComboBoxHRStatus, ds.Tables("HRStatus"), "HRStatus", "HRStatus")
            End If
            'EmployeePosition LOad
            SqlText = "SELECT Distinct EmployeePosition FROM EmployeeData"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("EmployeePosition") IsNot Nothing Then ds.Tables("EmployeePosition").Clear()
            da.Fill(ds, "EmployeePosition")
            If ds.Tables("EmployeePosition").Rows.Count > 0 Then
                PopulateComboV2(ComboBoxEmployeePosition, ds.Tables("EmployeePosition"), "EmployeePosition", "EmployeePosition")
            End If

            ' Top 1 keeps this to a single settings row at most. This handler binds no control to
            ' it, so the table stays in ds for other code to read.
            SqlText = "select top 1 ServerName, UploadPortNo, UploadUserName, UploadUserPassword from DefaultSettingOMS"

            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("UploadCredential") IsNot Nothing Then ds.Tables("UploadCredential").Clear()
            da.Fill(ds, "UploadCredential")

            ' The union adds a blank District row that the combo offers as an empty choice, and it
            ' also removes duplicate names. Because that blank row always exists, the table is
            ' never empty and no row-count check is needed.
            SqlText = "select '' as District union select Distinct District from BangladeshLocations"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("District") IsNot Nothing Then ds.Tables("District").Clear()
            da.Fill(ds, "District")
            PopulateComboV2(ComboBoxDistrict, ds.Tables("District"), "District", "District")

            ' The second table has the same content, so ComboBoxDistrict1 gets its own data source
            ' instead of sharing one with ComboBoxDistrict.
            SqlText = "select '' as District union select Distinct District from BangladeshLocations"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("District1") IsNot Nothing Then ds.Tables("District1").Clear()
            da.Fill(ds, "District1")
            PopulateComboV2(ComboBoxDistrict1, ds.Tables("District1"), "District", "District")

            SqlText = "select CountryName from Countries"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("CountryName") IsNot Nothing Then ds.Tables("CountryName").Clear()
            da.Fill(ds, "CountryName")
            If ds.Tables("CountryName").Rows.Count > 0 Then
                PopulateComboV2(ComboBoxCountry, ds.Tables("CountryName"), "CountryName", "CountryName")
            End If

            SqlText = "select CountryName from Countries"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("CountryName1") IsNot Nothing Then ds.Tables("CountryName1").Clear()
            da.Fill(ds, "CountryName1")
            If ds.Tables("CountryName1").Rows.Count > 0 Then
                PopulateComboV2(ComboBoxCountry1, ds.Tables("CountryName1"), "CountryName", "CountryName")
            End If


            ' Each entry joins the bank name, " # " and the account number; for example, bank "X"
            ' with account "123" gives "X # 123". The union adds a blank first option.
            SqlText = "Select '' as SalaryPayment Union select BankName+' # '+AccountNumber from bankAccounts"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("SalaryPayment") IsNot Nothing Then ds.Tables("SalaryPayment").Clear()
            da.Fill(ds, "SalaryPayment")
            If ds.Tables("SalaryPayment").Rows.Count > 0 Then
                PopulateComboV2(ComboBoxPaymentType, ds.Tables("SalaryPayment"), "SalaryPayment", "SalaryPayment")
            End If

            LoadDataDepartments()

            Me.WindowState = FormWindowState.Maximized

            ' Column 0 must already exist on DataGridView1 here; otherwise this line throws and
            ' the catch shows the error.
            GroupBoxSearch.Text = "Search by - " + DataGridView1.Columns(0).HeaderText
            ComboBoxMemberID.Focus()

        Catch ex As Exception
            ' Combos bound before a failure stay filled, and those after it stay empty.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
