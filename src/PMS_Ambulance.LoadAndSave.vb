' Maintains the ambulance records of the PatientAmbulance table through an OLE DB connection and a
' grid-backed edit form. On load, the form fills its lookup combo boxes from several tables. It
' then loads every ambulance into DataGridView1 through LoadDataP, which copies the current grid
' row into the edit controls through LoadDataFromGrid. Saving checks the boxes with NotValidData,
' then either inserts the ambulance or, after the user confirms, updates the row with that code,
' and finally reloads the grid with just that record. The form-level Conn, cmd, da, ds and SqlText
' are shared by every query, so each step replaces the adapter's select command and clears its
' named DataSet table before refilling it.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class PMS_Ambulance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The combos are filled first, then LoadDataP pushes the first ambulance into the edit
    ''' controls. When at least one ambulance exists, its stored country overrides the default
    ''' country set below.
    ''' </summary>
    Private Sub PMS_Ambulance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized
        SqlText = "select CountryName from Countries "
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' Fill adds rows to a table that already exists in ds, so clearing it first stops entries
        ' from piling up when this load runs again.
        If ds.Tables("Countries") IsNot Nothing Then
            ds.Tables("Countries").Clear()
        End If
        da.Fill(ds, "Countries")
        If ds.Tables("Countries").Rows.Count > 0 Then
            PopulateCombo(cboCountry, ds, "Countries", "CountryName")
        End If
        ' This is only a starting value; LoadDataFromGrid replaces it whenever the grid receives a
        ' record.
        cboCountry.Text = "Bangladesh"

        ' The UNION with a literal empty string puts a blank first choice in the list. The
        ' remaining choices are the types already stored on ambulances, so a brand-new type has to
        ' be typed into the combo.
        SqlText = "SELECT '' as [AmbulanceType] UNION SELECT distinct [AmbulanceType] FROM [PatientAmbulance]"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("AmbulanceType") IsNot Nothing Then
            ds.Tables("AmbulanceType").Clear()
        End If
        da.Fill(ds, "AmbulanceType")


        If ds.Tables("AmbulanceType").Rows.Count > 0 Then
            PopulateCombo(ComboBoxAmbulanceType, ds, "AmbulanceType", "AmbulanceType")
        End If

        ' The department list shows NAME. Saving stores the combo's Text, so the department name
        ' is what is saved, not its CODE.
        SqlText = "SELECT CODE, NAME FROM Department"
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        If ds.Tables("Department") IsNot Nothing Then
            ds.Tables("Department").Clear()
        End If
        da.Fill(ds, "Department")
        If ds.Tables("Department").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxAmbulanceDepartment, ds.Tables("Department"), "NAME", Nothing)
        End If

        ' Each entry reads as member name, " # ", login name. Only members of type Driver with
        ' Status 'A' are listed, plus a blank first choice from the UNION.
        SqlText = "SELECT '' as [Name] UNION select MemberName + ' # ' + LoginName as Name from Members Where UserType='Driver' and [Status]='A'"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("AmbulaceMaintainBy") IsNot Nothing Then
            ds.Tables("AmbulaceMaintainBy").Clear()
        End If
        da.Fill(ds, "AmbulaceMaintainBy")


        If ds.Tables("AmbulaceMaintainBy").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxAmbulanceMaintainBy, ds.Tables("AmbulaceMaintainBy"), "Name", "Name")
        End If

        ' Only active marketing entries are offered; the chosen name is saved in the MarketingBy
        ' column.
        SqlText = "select MARKETING_NAME from MarketingSetup Where MarketingActive=1"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("AmbulanceMarketing") IsNot Nothing Then
            ds.Tables("AmbulanceMarketing").Clear()
        End If
        da.Fill(ds, "AmbulanceMarketing")
        If ds.Tables("AmbulanceMarketing").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxMarketing, ds.Tables("AmbulanceMarketing"), "MARKETING_NAME", "MARKETING_NAME")
        End If

        ' The column names here are the ones LoadDataP reads and the grid column names it writes
        ' to. coalesce returns 0 instead of NULL for ShowInMobileApp.
        SqlText = "SELECT [AmbulanceCode],[AmbulanceName],[AmbulanceDisplayName],[AmbulanceType],[AmbulanceNumber],[AmbulanceOf],[AmbulanceDepartment],[AmbulanceFee],[AmbulanceAddress1],[AmbulanceAddress2],[AmbulanceCity],[AmbulanceZipCode],[AmbulanceCountry],[AmbulancePhone],[AmbulanceFax],[AmbulanceMobile],[AmbulanceEmail],[AmbulanceWeb],[AmbulanceAvailableDays],[AmbulanceReferenceFee],[AmbulanceActive],[AmbulanceZone],[MarketingBy],coalesce(ShowInMobileApp,0) as ShowInMobileApp FROM [PatientAmbulance]"
        LoadDataP(SqlText)
        TextBoxCode.Focus()
        ' col keeps the index of the AmbulanceName column, the same column named in the search
        ' caption.
        Me.GroupBoxSearch.Text = "Search by - " & Me.DataGridView1.Columns("AmbulanceName").HeaderText
        col = Me.DataGridView1.Columns("AmbulanceName").Index
    End Sub
    ''' <summary>
    ''' Validation runs first. Whether the code already exists decides between INSERT and UPDATE,
    ''' and the UPDATE path asks the user before overwriting.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim SqlT As String
        ' The command starts with whatever SqlText holds, but its CommandText is replaced by SqlT
        ' before it runs. OLE DB binds "?" placeholders by position, so the parameters below must
        ' be added in exactly the column order of SqlT.
        Dim cmd As New OleDbCommand(SqlText, Conn)
        Dim n As Integer
        If (NotValidData()) Then
            Exit Sub
        End If
        ' Each ticked day adds its digit, from 1 for Sunday to 7 for Saturday. For example,
        ' Sunday, Wednesday and Friday give "146", and no ticks give an empty string.
        ' LoadDataFromGrid reads the digits back with Contains.
        AvaliableTestDays = CStr(IIf(CheckBoxSunday.Checked = True, "1", "") &
                                 IIf(CheckBoxMonday.Checked = True, "2", "") &
                               IIf(CheckBoxTuesday.Checked = True, "3", "") &
                               IIf(CheckBoxWednesday.Checked = True, "4", "") &
                               IIf(CheckBoxThursday.Checked = True, "5", "") &
                               IIf(CheckBoxFriday.Checked = True, "6", "") &
                               IIf(CheckBoxSaturday.Checked = True, "7", ""))

        ' The code in TextBoxCode is the record key; an existing code sends the save down the
        ' UPDATE branch.
        If NoRecordExists("PatientAmbulance", "AmbulanceCode", TextBoxCode.Text, "", "") Then
            ' There are 24 placeholders, one for each parameter added below, in the same column
            ' order.
            SqlT = "INSERT INTO PatientAmbulance ([AmbulanceCode],[AmbulanceName],[AmbulanceDisplayName],[AmbulanceType],[AmbulanceNumber],[AmbulanceOf],[AmbulanceDepartment],[AmbulanceFee],[AmbulanceAddress1],[AmbulanceAddress2],[AmbulanceCity],[AmbulanceZipCode],[AmbulanceCountry],[AmbulancePhone],[AmbulanceFax],[AmbulanceMobile],[AmbulanceEmail],[AmbulanceWeb],[AmbulanceAvailableDays],[AmbulanceReferenceFee],[AmbulanceActive],[AmbulanceZone],[MarketingBy],ShowInMobileApp) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            cmd.Parameters.AddWithValue("?", TextBoxCode.Text)
            cmd.Parameters.AddWithValue("?", TextBoxAmbulanceName.Text)
            cmd.Parameters.AddWithValue("?", TextBoxAmbulanceDisplayName.Text)
            cmd.Parameters.AddWithValue("?", ComboBoxAmbulanceType.Text)
            cmd.Parameters.AddWithValue("?", TextBoxAmbulanceNumber.Text)
            cmd.Parameters.AddWithValue("?", TextBoxAmbulanceOf.Text)
            cmd.Parameters.AddWithValue("?", ComboBoxAmbulanceDepartment.Text)
            ' Commas are stripped before Val, so "1,500" becomes 1500. Val stops at the first
            ' character it cannot read, so "abc" becomes 0 and "12.5x" becomes 12.5, and the
            ' result is passed on as text.
            cmd.Parameters.AddWithValue("?", CStr(Val(TextBoxAmbulanceFee.Text.Replace(",", ""))))
            cmd.Parameters.AddWithValue("?", TextBoxAddress1.Text)
            cmd.Parameters.AddWithValue("?", TextBoxAddress2.Text)
            cmd.Parameters.AddWithValue("?", txtCity.Text)
            cmd.Parameters.AddWithValue("?", txtZipCode.Text)
            cmd.Parameters.AddWithValue("?", cboCountry.Text)
            cmd.Parameters.AddWithValue("?", txtTelephone.Text)
            cmd.Parameters.AddWithValue("?", txtFax.Text)
            cmd.Parameters.AddWithValue("?", txtMobile.Text)
            cmd.Parameters.AddWithValue("?", txtEmail.Text)
            cmd.Parameters.AddWithValue("?", txtWeb.Text)
            cmd.Parameters.AddWithValue("?", CStr(AvaliableTestDays))
            cmd.Parameters.AddWithValue("?", CStr(Val(TextBoxReferenceFee.Text.Replace(",", ""))))
            ' Checked is passed as the text "True" or "False"; LoadDataFromGrid accepts "True" or
            ' "1" when showing it again.
            cmd.Parameters.AddWithValue("?", CStr(CheckBoxAmbulanceActive.Checked))
            cmd.Parameters.AddWithValue("?", TextBoxAmbulanceZone.Text)
            cmd.Parameters.AddWithValue("?", ComboBoxMarketing.Text)
            cmd.Parameters.AddWithValue("?", CStr(CheckBoxShowInMobileApp.Checked))
        Else
            ' Answering No leaves the existing row untouched and skips the save entirely.
            If MessageBox.Show("Code already exists, do you want to overwrite?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            ' Unlike the INSERT, the fee comes before the department here, and the code is the
            ' final placeholder, used by WHERE. The 23 SET values plus the key give 24 parameters,
            ' added below in this order.
            SqlT = "UPDATE PatientAmbulance SET AmbulanceName = ?,AmbulanceDisplayName=?, AmbulanceType = ?,AmbulanceNumber=?, AmbulanceOf=?,AmbulanceFee = ? , AmbulanceDepartment = ?, AmbulanceAddress1 = ?, AmbulanceAddress2 = ? , AmbulanceCity = ? , AmbulanceZipCode = ? , AmbulanceCountry = ? , AmbulancePhone = ? , AmbulanceFax = ? , AmbulanceMobile = ? , AmbulanceEmail = ?, AmbulanceWeb = ?,AmbulanceAvailableDays=?, AmbulanceReferenceFee=?, [AmbulanceActive]=?, [AmbulanceZone]=?,MarketingBy=?,ShowInMobileApp=? WHERE  AmbulanceCode = ?"
            cmd.Parameters.AddWithValue("?", TextBoxAmbulanceName.Text)
            cmd.Parameters.AddWithValue("?", TextBoxAmbulanceDisplayName.Text)
            cmd.Parameters.AddWithValue("?", ComboBoxAmbulanceType.Text)
            cmd.Parameters.AddWithValue("?", TextBoxAmbulanceNumber.Text)
            cmd.Parameters.AddWithValue("?", TextBoxAmbulanceOf.Text)
            cmd.Parameters.AddWithValue("?", CStr(Val(TextBoxAmbulanceFee.Text.Replace(",", ""))))
            cmd.Parameters.AddWithValue("?", ComboBoxAmbulanceDepartment.Text)
            cmd.Parameters.AddWithValue("?", TextBoxAddress1.Text)
            cmd.Parameters.AddWithValue("?", TextBoxAddress2.Text)
            cmd.Parameters.AddWithValue("?", txtCity.Text)
            cmd.Parameters.AddWithValue("?", txtZipCode.Text)
            cmd.Parameters.AddWithValue("?", cboCountry.Text)
            cmd.Parameters.AddWithValue("?", txtTelephone.Text)
            cmd.Parameters.AddWithValue("?", txtFax.Text)
            cmd.Parameters.AddWithValue("?", txtMobile.Text)
            cmd.Parameters.AddWithValue("?", txtEmail.Text)
            cmd.Parameters.AddWithValue("?", txtWeb.Text)
            cmd.Parameters.AddWithValue("?", CStr(AvaliableTestDays))
            cmd.Parameters.AddWithValue("?", Val(TextBoxReferenceFee.Text.Replace(",", "")))
            cmd.Parameters.AddWithValue("?", CStr(CheckBoxAmbulanceActive.Checked))
            cmd.Parameters.AddWithValue("?", TextBoxAmbulanceZone.Text)
            cmd.Parameters.AddWithValue("?", ComboBoxMarketing.Text)
            cmd.Parameters.AddWithValue("?", CStr(CheckBoxShowInMobileApp.Checked))
            ' The key goes last to fill the WHERE placeholder.
            cmd.Parameters.AddWithValue("?", TextBoxCode.Text)
        End If
        cmd.CommandType = CommandType.Text
        cmd.CommandText = SqlT
        ' The connection is open only around the execute. On any error the message is shown, the
        ' connection is closed and the method returns without the success message or the reload. n
        ' receives the number of affected rows.
        Conn.Open()
        Try
            n = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()


        ' After a successful save, the grid is reloaded with only the saved code, so
        ' LoadDataFromGrid shows that record in the edit boxes. SearchValue takes the "ambulance
        ' of" text.
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        SearchValue = TextBoxAmbulanceOf.Text
        SqlText = "SELECT [AmbulanceCode],[AmbulanceName],[AmbulanceDisplayName],[AmbulanceType],[AmbulanceNumber],[AmbulanceOf],[AmbulanceDepartment],[AmbulanceFee],[AmbulanceAddress1],[AmbulanceAddress2],[AmbulanceCity],[AmbulanceZipCode],[AmbulanceCountry],[AmbulancePhone],[AmbulanceFax],[AmbulanceMobile],[AmbulanceEmail],[AmbulanceWeb],[AmbulanceAvailableDays],[AmbulanceReferenceFee],[AmbulanceActive],[AmbulanceZone],[MarketingBy],coalesce(ShowInMobileApp,0) as ShowInMobileApp FROM [PatientAmbulance] WHERE AmbulanceCode = '" & Trim(TextBoxCode.Text) & "'"
        LoadDataP(SqlText)
    End Sub

    ''' <summary>
    ''' Stores the given TextBox in localTextBox and the integer in Checker for later use by the
    ''' form.
    ''' </summary>
    Public Sub passTextbox(ByRef ptxtBox As TextBox, pchecker As Integer)
        localTextBox = ptxtBox
        Me.Checker = pchecker
    End Sub
    ''' <summary>
    ''' Returns True as soon as one check fails, after showing its message and focusing that
    ''' control, so the order of the checks decides which problem is reported. The code must be
    ''' non-empty and numeric, and the name, "ambulance of" and type are required.
    ''' </summary>
    Private Function NotValidData() As Boolean
        If Trim(TextBoxCode.Text) = "" Then
            MessageBox.Show("Provide code", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxCode.Focus()
            Return True
        End If
        If Not IsNumeric(TextBoxCode.Text) Then
            MessageBox.Show("Provide numeric value only", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxCode.Focus()
            Return True
        End If
        If Trim(TextBoxAmbulanceName.Text) = "" Then
            MessageBox.Show("Please provide ambulance name", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxAmbulanceName.Focus()
            Return True
        End If

        If Trim(TextBoxAmbulanceOf.Text) = "" Then
            MessageBox.Show("Provide abmulance of", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxAmbulanceOf.Focus()
            Return True
        End If
        If Trim(ComboBoxAmbulanceType.Text) = "" Then
            MessageBox.Show("Please abmulance type", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            ComboBoxAmbulanceType.Focus()
            Return True
        End If

        ' A non-numeric reference fee is reset to 0 rather than rejected, so text such as "abc" is
        ' saved as 0. The ambulance fee is not checked here; Val turns unreadable fee text into 0
        ' at save time.
        If Not IsNumeric(TextBoxReferenceFee.Text) Then
            TextBoxReferenceFee.Text = 0
        End If
        Return False
    End Function
    ''' <summary>
    ''' Runs the given query into the AmbulanceSetup table of ds and copies it row by row into
    ''' DataGridView1. Every column read below must be in the query, and each grid column written
    ''' must exist by that name. The SqlText parameter hides the form field of the same name.
    ''' </summary>
    Private Sub LoadDataP(ByVal SqlText As String)
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("AmbulanceSetup") IsNot Nothing Then
            ds.Tables("AmbulanceSetup").Clear()
        End If
        da.Fill(ds, "AmbulanceSetup")
        ' Clearing the grid first means row k is always the row added on this pass, so k moves in
        ' step with i.
        Me.DataGridView1.Rows.Clear()
        Dim dt As DataTable = ds.Tables("AmbulanceSetup")

        Dim k As Integer = 0

        For i As Integer = 0 To dt.Rows.Count - 1
            Me.DataGridView1.Rows.Add()
            Me.DataGridView1.Item("AmbulanceCode", k).Value = dt.Rows(i).Item("AmbulanceCode")
            Me.DataGridView1.Item("AmbulanceName", k).Value = dt.Rows(i).Item("AmbulanceName")
            Me.DataGridView1.Item("AmbulanceDisplayName", k).Value = dt.Rows(i).Item("AmbulanceDisplayName")
            Me.DataGridView1.Item("AmbulanceType", k).Value = dt.Rows(i).Item("AmbulanceType")
            Me.DataGridView1.Item("AmbulanceNumber", k).Value = dt.Rows(i).Item("AmbulanceNumber")
            Me.DataGridView1.Item("AmbulanceOf", k).Value = dt.Rows(i).Item("AmbulanceOf")
            Me.DataGridView1.Item("AmbulanceDepartment", k).Value = dt.Rows(i).Item("AmbulanceDepartment")
            Me.DataGridView1.Item("AmbulanceFee", k).Value = dt.Rows(i).Item("AmbulanceFee")
            Me.DataGridView1.Item("AmbulanceAddress1", k).Value = dt.Rows(i).Item("AmbulanceAddress1")
            Me.DataGridView1.Item("AmbulanceAddress2", k).Value = dt.Rows(i).Item("AmbulanceAddress2")
            Me.DataGridView1.Item("AmbulanceCity", k).Value = dt.Rows(i).Item("AmbulanceCity")
            Me.DataGridView1.Item("AmbulanceZipcode", k).Value = dt.Rows(i).Item("AmbulanceZipCode")
            Me.DataGridView1.Item("AmbulanceCountry", k).Value = dt.Rows(i).Item("AmbulanceCountry")
            Me.DataGridView1.Item("AmbulancePhone", k).Value = dt.Rows(i).Item("AmbulancePhone")
            Me.DataGridView1.Item("AmbulanceFax", k).Value = dt.Rows(i).Item("AmbulanceFax")
            Me.DataGridView1.Item("AmbulanceMobile", k).Value = dt.Rows(i).Item("AmbulanceMobile")
            Me.DataGridView1.Item("AmbulanceEmail", k).Value = dt.Rows(i).Item("AmbulanceEmail")
            Me.DataGridView1.Item("AmbulanceWeb", k).Value = dt.Rows(i).Item("AmbulanceWeb")
            Me.DataGridView1.Item("AmbulanceAvailableDays", k).Value = dt.Rows(i).Item("AmbulanceAvailableDays")
            Me.DataGridView1.Item("AmbulanceReferenceFee", k).Value = dt.Rows(i).Item("AmbulanceReferenceFee")
            Me.DataGridView1.Item("AmbulanceActive", k).Value = dt.Rows(i).Item("AmbulanceActive")
            Me.DataGridView1.Item("AmbulanceZone", k).Value = dt.Rows(i).Item("AmbulanceZone")
            Me.DataGridView1.Item("MarketingBy", k).Value = dt.Rows(i).Item("MarketingBy")
            Me.DataGridView1.Item("ShowInMobileApp", k).Value = dt.Rows(i).Item("ShowInMobileApp")
            k += 1
        Next
        dt = Nothing

        ' LoadDataFromGrid falls back to Rows(0), so it is only called when at least one record
        ' was loaded.
        If ds.Tables("AmbulanceSetup").Rows.Count > 0 Then
            LoadDataFromGrid()
        End If
    End Sub

    ''' <summary>
    ''' Shows the grid's current ambulance (the first one after a reload) in the edit boxes; the
    ''' available-days digits, 1 = Sunday to 7 = Saturday, tick the day boxes.
    ''' </summary>
    Private Sub LoadDataFromGrid()
        ' CurrentRow is Nothing when no cell is current, and the first row is used instead.
        Dim Row As DataGridViewRow = If(DataGridView1.CurrentRow, DataGridView1.Rows(0))
        ' Convert.ToString returns an empty string for both Nothing and DBNull, so empty database
        ' fields clear their boxes without raising an error.
        Dim V = Function(Column As String) Convert.ToString(Row.Cells(Column).Value)
        TextBoxCode.Text = V("AmbulanceCode")
        TextBoxAmbulanceName.Text = V("AmbulanceName")
        TextBoxAmbulanceDisplayName.Text = V("AmbulanceDisplayName")
        ComboBoxAmbulanceType.Text = V("AmbulanceType")
        TextBoxAmbulanceNumber.Text = V("AmbulanceNumber")
        TextBoxAmbulanceOf.Text = V("AmbulanceOf")
        ComboBoxAmbulanceDepartment.Text = V("AmbulanceDepartment")
        TextBoxAmbulanceFee.Text = V("AmbulanceFee")
        TextBoxAddress1.Text = V("AmbulanceAddress1")
        TextBoxAddress2.Text = V("AmbulanceAddress2")
        txtCity.Text = V("AmbulanceCity")
        txtZipCode.Text = V("AmbulanceZipCode")
        cboCountry.Text = V("AmbulanceCountry")
        txtTelephone.Text = V("AmbulancePhone")
        txtFax.Text = V("AmbulanceFax")
        txtMobile.Text = V("AmbulanceMobile")
        txtEmail.Text = V("AmbulanceEmail")
        txtWeb.Text = V("AmbulanceWeb")
        TextBoxReferenceFee.Text = V("AmbulanceReferenceFee")
        TextBoxAmbulanceZone.Text = V("AmbulanceZone")
        ComboBoxMarketing.Text = V("MarketingBy")
        ' "True" covers the Boolean text written on save, and "1" covers a numeric value such as
        ' the coalesce default. Any other value, including an empty one, clears the box.
        CheckBoxAmbulanceActive.Checked = V("AmbulanceActive") = "True" Or V("AmbulanceActive") = "1"
        CheckBoxShowInMobileApp.Checked = V("ShowInMobileApp") = "True" Or V("ShowInMobileApp") = "1"
        Dim Days As String = V("AmbulanceAvailableDays")
        ' For example, "146" ticks Sunday, Wednesday and Friday, and an empty value leaves every
        ' day clear.
        CheckBoxSunday.Checked = Days.Contains("1")
        CheckBoxMonday.Checked = Days.Contains("2")
        CheckBoxTuesday.Checked = Days.Contains("3")
        CheckBoxWednesday.Checked = Days.Contains("4")
        CheckBoxThursday.Checked = Days.Contains("5")
        CheckBoxFriday.Checked = Days.Contains("6")
        CheckBoxSaturday.Checked = Days.Contains("7")
    End Sub

End Class
