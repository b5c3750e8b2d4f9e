Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class PMS_Doctors
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The DoctorSetup columns, the first ones in DataGridView1's column order, each filled from the
    ''' field at the same place in Inputs.
    ''' </summary>
    Private ReadOnly Fields As String() = {"DOCTOR_CODE", "DOCTOR_NAME", "DOCTOR_DEGREE", "DOCTOR_DEPARTMENT", "DOCTOR_STATUS", "DOCTOR_FEE", "DOCTOR_ADDRESS_1", "DOCTOR_ADDRESS_2", "DOCTOR_ADDRESS_CITY", "DOCTOR_ADDRESS_ZIPCODE", "DOCTOR_ADDRESS_COUNTRY", "DOCTOR_TELEPHONE", "DOCTOR_FAX", "DOCTOR_MOBILE", "DOCTOR_EMAIL", "DOCTOR_WEB", "ServiceAvailableDays", "DOCTOR_REFERENCE_FEE", "DoctorActive", "ShowInMobileApp", "Surgeon", "Marketing", "DoctorDesignation", "AppointmentMaxLimitPerDay", "AppointmentMaxLimitPerDayMobileApp", "IsDiagnosticReportSupervisor", "DiagnosticReportFooter", "DefaultReferredBy", "RefName", "PrescriptionFormat", "DoctorRoomNo"}

    ''' <summary>The fields in Fields' order; Nothing stands for the day boxes (ServiceAvailableDays).</summary>
    Private Function Inputs() As Control()
        ' Holds no code: the class body declares no fields, methods or handlers.
        Return {TextBoxCode, TextBoxDocName, TextBoxDegree, ComboBoxDepartment, ComboBoxStatus, TextBoxFee, TextBoxAddress1, TextBoxAddress2, txtCity, txtZipCode, cboCountry, txtTelephone, txtFax, txtMobile, txtEmail, txtWeb, Nothing, TextBoxReferenceFee, CheckBoxDoctorActive, CheckBoxShowInMobileApp, CheckBoxSurgeon, ComboBoxMarketing, ComboBoxDoctorDesignation, TextBoxAppointmentMaxLimitPerDay, TextBoxAppointmentMaxLimitPerDayMobileApp, CheckBoxIsDiagnosticReportSupervisor, ComboBoxDiagnosticReportFooter, CheckBoxDefaultReferredBy, TextBoxRefName, ComboBoxPrescriptionFormat, TextBoxDoctorRoomNo}
    End Function

    ''' <summary>The day boxes, Sunday = 1 to Saturday = 7 in ServiceAvailableDays, as on PMS_Ambulance.</summary>
    Private Function Days() As CheckBox()
        ' Index d stands for digit d+1. Ticking Monday and Friday therefore gives "26" in
        ' ButtonSave_Click, and CellClick reads the digits back by the same index.
        Return {CheckBoxSunday, CheckBoxMonday, CheckBoxTuesday, CheckBoxWednesday, CheckBoxThursday, CheckBoxFriday, CheckBoxSaturday}
    End Function

    Private Sub PMS_Doctors_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each triple is (combo, query, DataSet table name). da and ds are shared and reused, so
        ' clearing the named table before Fill keeps a reload from appending duplicate rows.
        For Each List As Object() In {New Object() {ComboBoxDepartment, "SELECT NAME FROM Department", "Department"}, New Object() {cboCountry, "select CountryName from Countries", "Countries"}, New Object() {ComboBoxMarketing, "select MARKETING_NAME from MarketingSetup Where MarketingActive=1", "DoctorMarketing"}}
            da.SelectCommand = New OleDbCommand(CStr(List(1)), Conn)
            If ds.Tables(CStr(List(2))) IsNot Nothing Then ds.Tables(CStr(List(2))).Clear()
            da.Fill(ds, CStr(List(2)))
            ' The combo is filled from the first column the query returns, so each query must
            ' select the shown name first.
            PopulateCombo(CType(List(0), ComboBox), ds, CStr(List(2)), ds.Tables(CStr(List(2))).Columns(0).ColumnName)
        Next
        cboCountry.Text = "Bangladesh"
        LoadDataP()
        Me.GroupBoxSearch.Text = "Search by - " & Me.DataGridView1.Columns("DoctorName").HeaderText
        ' col holds the grid index of the DoctorName column. TextBoxSearchValue_TextChanged
        ' filters on that cell, and TextBoxSearchValue_KeyPress uses it to set the current cell.
        col = Me.DataGridView1.Columns("DoctorName").Index
    End Sub

    ''' <summary>
    ''' Returns True, after showing the message, when the entry must not be saved. When it returns
    ''' False it has also normalised the number boxes.
    ''' </summary>
    Private Function NotValidData() As Boolean
        ' Code and name are the only required fields; because of Trim, text made only of spaces
        ' counts as empty.
        If Trim(TextBoxCode.Text) = "" Or Trim(TextBoxDocName.Text) = "" Then
            MessageBox.Show("Provide code and name", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Return True
        End If
        For Each Number As TextBox In {TextBoxFee, TextBoxReferenceFee, TextBoxAppointmentMaxLimitPerDay, TextBoxAppointmentMaxLimitPerDayMobileApp}
            ' Commas are dropped and Val keeps only the leading number, so "1,500" becomes "1500",
            ' "12x" becomes "12" and "abc" becomes "0". The boxes then show exactly what will be
            ' saved.
            Number.Text = CStr(Val(Number.Text.Replace(",", "")))
        Next
        Return False
    End Function

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        If NotValidData() Then Exit Sub
        ' Holds the checked day digits in Sunday-to-Saturday order. For example, Sunday and
        ' Wednesday give "14", and no day ticked gives "".
        AvaliableTestDays = String.Concat(Days.Select(Function(Day, i) If(Day.Checked, CStr(i + 1), "")))
        ' One value per Inputs entry, in Fields order: the day string for the Nothing slot, a
        ' Boolean for a check box, and the control's text for anything else, combo boxes included.
        Dim Values As New List(Of Object)(Inputs.Select(Function(c) If(c Is Nothing, AvaliableTestDays, If(TypeOf c Is CheckBox, CType(c, CheckBox).Checked, CObj(c.Text)))))
        If NoRecordExists("DoctorSetup", "DOCTOR_CODE", TextBoxCode.Text, "", "") Then
            ' With the 31 Fields this builds 31 placeholders plus two for SETUP_BY and SETUP_DATE.
            ' OleDb binds "?" parameters by position, not by name, so Values must follow exactly
            ' this order.
            SqlText = "INSERT INTO DoctorSetup (" & String.Join(",", Fields) & ",SETUP_BY,SETUP_DATE) VALUES (" & String.Join(",", Fields.Select(Function(f) "?")) & ",?,?)"
            ' UserName and Now go last to fill the two trailing placeholders.
            Values.AddRange({UserName, Now})
        Else
            If MessageBox.Show("Code already exists, do you want to overwrite?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then Exit Sub
            ' Joining with "=?," gives "DOCTOR_CODE=?,DOCTOR_NAME=?,...,DoctorRoomNo=?".
            ' DOCTOR_CODE is rewritten with the same code, and SETUP_BY and SETUP_DATE are left as
            ' they were.
            SqlText = "UPDATE DoctorSetup SET " & String.Join("=?,", Fields) & "=? WHERE DOCTOR_CODE = ?"
            ' The WHERE placeholder comes after all 31 SET values, so the code is appended last.
            Values.Add(TextBoxCode.Text)
        End If
        cmd = New OleDbCommand(SqlText, Conn)
        For Each Value As Object In Values
            ' The "?" name is ignored; only the order of the Add calls decides which placeholder a
            ' value fills.
            cmd.Parameters.AddWithValue("?", Value)
        Next
        Conn.Open()
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' The connection is closed here because Exit Sub skips the Close below; the grid is
            ' not reloaded after a failure.
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        ' Reloads the grid so a new or renamed doctor appears in its name-sorted place.
        LoadDataP()
    End Sub

    ''' <summary>Lists every doctor in DataGridView1; each grid row keeps its DoctorSetup row in Tag.</summary>
    Private Sub LoadDataP()
        ' Selects exactly the Fields columns in their order, so ItemArray index i matches both
        ' Fields(i) and Inputs(i) when CellClick reads the row back.
        da.SelectCommand = New OleDbCommand("SELECT " & String.Join(",", Fields) & " FROM DoctorSetup ORDER BY DOCTOR_NAME", Conn)
        ' The table is cleared before Fill because da and ds are shared; otherwise each reload
        ' would append the doctors again.
        If ds.Tables("DoctorSetup") IsNot Nothing Then ds.Tables("DoctorSetup").Clear()
        da.Fill(ds, "DoctorSetup")
        DataGridView1.Rows.Clear()
        For Each Row As DataRow In ds.Tables("DoctorSetup").Rows
            ' Only the first ColumnCount values are shown in the grid. The full ItemArray goes
            ' into Tag so CellClick can restore the fields the grid does not display.
            DataGridView1.Rows(DataGridView1.Rows.Add(Row.ItemArray.Take(DataGridView1.ColumnCount).ToArray())).Tag = Row.ItemArray
        Next
    End Sub

    ''' <summary>Shows the clicked doctor in the fields, to be edited and saved again.</summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Ignores header clicks (RowIndex -1) and rows without a Tag, such as the new-row
        ' placeholder.
        If e.RowIndex < 0 OrElse DataGridView1.Rows(e.RowIndex).Tag Is Nothing Then Exit Sub
        Dim Row As Object() = CType(DataGridView1.Rows(e.RowIndex).Tag, Object())
        For i As Integer = 0 To Fields.Length - 1
            ' Convert.ToString turns DBNull into "", so a missing value clears the control or
            ' unticks the boxes.
            Dim c As Control = Inputs(i), Value As String = Convert.ToString(Row(i))
            If c Is Nothing Then
                For d As Integer = 0 To 6
                    ' A day is ticked when its digit appears anywhere in the string. For example,
                    ' "135" ticks Sunday, Tuesday and Thursday, and "" unticks all seven.
                    Days(d).Checked = Value.Contains(CStr(d + 1))
                Next
            ElseIf TypeOf c Is CheckBox Then
                ' Accepts "True" (a Boolean column) and "1" (a numeric column) as ticked; any
                ' other value, including "", unticks the box.
                CType(c, CheckBox).Checked = Value = "True" Or Value = "1"
            Else
                c.Text = Value
            End If
        Next
    End Sub

    ''' <summary>Shows only the rows whose search column (the name) holds the typed text, in any case.</summary>
    Private Sub TextBoxSearchValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSearchValue.TextChanged
        For Each Row As DataGridViewRow In DataGridView1.Rows
            ' Both sides are upper-cased, so the match ignores case. An empty search shows every
            ' row, because every string contains "". The new-row placeholder is skipped.
            If Not Row.IsNewRow Then Row.Visible = Convert.ToString(Row.Cells(col).Value).ToUpper().Contains(TextBoxSearchValue.Text.ToUpper())
        Next
    End Sub
End Class
