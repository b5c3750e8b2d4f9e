' Loads one member, chosen by login name in ComboBoxMemberID, into the Members form.
' ComboBoxMemberID_TextChanged builds the main query and passes it to LoadDataP. LoadDataP fills
' the "Members" table, copies its rows into DataGridView1 and, when rows exist, calls
' LoadDataFromGrid. LoadDataFromGrid moves the current grid row into the edit controls and then
' runs a second query into "MembersRest". The handler then looks up the status description and the
' latest active employee data. Every query reuses the form-level cmd, da, ds, Conn and SqlText, so
' each step sets da.SelectCommand again before its Fill.
Imports System.ComponentModel
Imports ClassLibraryMicrosoftVisualStudio
Imports System.Data
Imports System.Data.OleDb
Imports System.Runtime.Serialization.Formatters.Binary


Partial Public Class Members
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the given SELECT into ds.Tables("Members") and rebuilds DataGridView1 from the result
    ''' by hand rather than by data binding, so each grid column name must match a result column.
    ''' </summary>
    Private Sub LoadDataP(ByVal SqlText As String)
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' The table exists only after the first Fill, so the first call skips the clear. Later
            ' calls clear it so the previous member's rows do not stay next to the new ones.
            If Not IsNothing(ds.Tables("Members")) Then
                ds.Tables("Members").Clear()
            End If
            da.Fill(ds, "Members")
            DataGridView1.Rows.Clear()
            Dim dt As DataTable = ds.Tables("Members")
            ' j always equals i, because each pass adds exactly one grid row and then fills it.
            Dim j As Integer = 0
            ' With zero rows the loop never runs and the grid stays empty. If a named column is
            ' missing from the grid or the result, the exception jumps to the Catch and leaves the
            ' grid partly filled.
            For i As Integer = 0 To dt.Rows.Count - 1
                DataGridView1.Rows.Add()
                DataGridView1.Item("MemberName", j).Value = dt.Rows(i)("MemberName")
                DataGridView1.Item("LoginName", j).Value = dt.Rows(i)("LoginName")
                DataGridView1.Item("Status", j).Value = dt.Rows(i)("Status")
                DataGridView1.Item("StatusFor", j).Value = dt.Rows(i)("StatusFor")
                DataGridView1.Item("StatusDate", j).Value = dt.Rows(i)("StatusDate")
                DataGridView1.Item("Remarks", j).Value = dt.Rows(i)("Remarks")
                DataGridView1.Item("EmailAddress", j).Value = dt.Rows(i)("EmailAddress")
                DataGridView1.Item("AddressLine1", j).Value = dt.Rows(i)("AddressLine1")
                DataGridView1.Item("AddressLine2", j).Value = dt.Rows(i)("AddressLine2")
                DataGridView1.Item("City", j).Value = dt.Rows(i)("City")
                DataGridView1.Item("Zipcode", j).Value = dt.Rows(i)("Zipcode")
                DataGridView1.Item("Country", j).Value = dt.Rows(i)("Country")
                DataGridView1.Item("JoiningDate", j).Value = dt.Rows(i)("JoiningDate")
                DataGridView1.Item("DateofBirth", j).Value = dt.Rows(i)("DateofBirth")
                DataGridView1.Item("PhoneNumber", j).Value = dt.Rows(i)("PhoneNumber")
                DataGridView1.Item("FaxNumber", j).Value = dt.Rows(i)("FaxNumber")
                DataGridView1.Item("MobileNumber", j).Value = dt.Rows(i)("MobileNumber")
                DataGridView1.Item("MaritalStatus", j).Value = dt.Rows(i)("MaritalStatus")
                DataGridView1.Item("Education", j).Value = dt.Rows(i)("Education")
                DataGridView1.Item("UserType", j).Value = dt.Rows(i)("UserType")
                ' Image and signature cells hold the raw column values. LoadDataFromGrid later
                ' turns them back into pictures.
                DataGridView1.Item("MemberImage", j).Value = dt.Rows(i)("MemberImage")
                DataGridView1.Item("MemberDepartment", j).Value = dt.Rows(i)("MemberDepartment")
                DataGridView1.Item("MemberDocuments", j).Value = dt.Rows(i)("MemberDocuments")
                DataGridView1.Item("PoliceVerification", j).Value = dt.Rows(i)("PoliceVerification")
                DataGridView1.Item("MemberSignature", j).Value = dt.Rows(i)("MemberSignature")

                ' The columns ending in 1 make up a second address set, shown in the controls
                ' ending in 1.
                DataGridView1.Item("SubDistrict", j).Value = dt.Rows(i)("SubDistrict")
                DataGridView1.Item("Thana", j).Value = dt.Rows(i)("Thana")
                DataGridView1.Item("City1", j).Value = dt.Rows(i)("City1")
                DataGridView1.Item("Zipcode1", j).Value = dt.Rows(i)("Zipcode1")
                DataGridView1.Item("Country1", j).Value = dt.Rows(i)("Country1")
                DataGridView1.Item("SubDistrict1", j).Value = dt.Rows(i)("SubDistrict1")
                DataGridView1.Item("Thana1", j).Value = dt.Rows(i)("Thana1")
                DataGridView1.Item("IsAuthorized", j).Value = dt.Rows(i)("IsAuthorized")
                DataGridView1.Item("AuthorizationBy", j).Value = dt.Rows(i)("AuthorizationBy")
                DataGridView1.Item("AuthorizationByDetails", j).Value = dt.Rows(i)("AuthorizationByDetails")
                DataGridView1.Item("IsApproved", j).Value = dt.Rows(i)("IsApproved")
                DataGridView1.Item("ApprovedBy", j).Value = dt.Rows(i)("ApprovedBy")
                DataGridView1.Item("ApprovedByDetails", j).Value = dt.Rows(i)("ApprovedByDetails")
                DataGridView1.Item("AccountNo", j).Value = dt.Rows(i)("AccountNo")
                DataGridView1.Item("AccountDetails", j).Value = dt.Rows(i)("AccountDetails")
                DataGridView1.Item("PaymentType", j).Value = dt.Rows(i)("PaymentType")
                j = j + 1
            Next
            dt = Nothing

            ' Only these inputs and the two pictures are reset here. When no member is found, the
            ' other controls, such as remarks, status, dates and the third and fourth address
            ' sets, keep the previous member's values.
            TextBoxMemberName.Text = ""
            TextBoxEmail.Text = ""
            TextBoxAddress1.Text = ""
            TextBoxAddress2.Text = ""
            TextBoxZipCode.Text = ""
            TextBoxPhone.Text = ""
            TextBoxMobile.Text = ""
            TextBoxFax.Text = ""
            ComboBoxDistrict1.Text = ""
            ComboBoxCountry1.Text = ""
            ComboBoxSubDistrict1.Text = ""
            TextBoxZipCode1.Text = ""

            PictureBoxMember.Image = Nothing
            PictureBoxSignature.Image = Nothing


            ' The guard matters because LoadDataFromGrid reads DataGridView1.CurrentRow, which an
            ' empty grid cannot supply.
            If ds.Tables("Members").Rows.Count > 0 Then
                LoadDataFromGrid()

            End If
        Catch ex As Exception
            ' Any failure, including one inside LoadDataFromGrid, is shown in a message box
            ' captioned with mazedatech, and the caller goes on afterwards.
            MessageBox.Show(ex.Message, mazedatech)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the row DataGridView1 reports as current into the edit controls, ticks the matching
    ''' departments, and then loads the extra columns for ComboBoxMemberID's login.
    ''' </summary>
    Private Sub LoadDataFromGrid()
        Dim rowcount As Integer
        rowcount = DataGridView1.CurrentRow.Index
        With DataGridView1
            ' Only an empty cell (Nothing) stops the copy. A DBNull value is not Nothing, so it
            ' passes this check.
            If IsNothing(.Item("MemberName", rowcount).Value) Then
                Exit Sub
            End If

            TextBoxMemberName.Text = (.Item("MemberName", rowcount).Value)

            ' Turns the stored status code into its description. Single quotes are doubled so the
            ' value stays one SQL literal; for example, O'Neil becomes O''Neil. The handler
            ' overwrites this text after LoadDataP returns.
            ComboBoxStatus.Text = GetSingleData("MemberStatus", "Description", "select top 1 Description  from MemberStatus where Status='" & Convert.ToString(.Item("Status", rowcount).Value).Replace("'", "''") & "'")

            ComboBoxStatusFor.Text = .Item("StatusFor", rowcount).Value

            ' StatusDate arrives non-null from the handler's query because it is coalesced to
            ' getdate().
            DateTimePickerStatusDate.Value = .Item("StatusDate", rowcount).Value

            TextBoxRemarks.Text = .Item("Remarks", rowcount).Value

            TextBoxEmail.Text = .Item("EmailAddress", rowcount).Value

            TextBoxAddress1.Text = .Item("AddressLine1", rowcount).Value

            TextBoxAddress2.Text = .Item("AddressLine2", rowcount).Value
            ComboBoxDistrict.Text = .Item("City", rowcount).Value

            ComboBoxSubDistrict.Text = .Item("SubDistrict", rowcount).Value
            ComboBoxThana.Text = .Item("Thana", rowcount).Value

            TextBoxZipCode.Text = .Item("Zipcode", rowcount).Value
            ComboBoxCountry.Text = .Item("Country", rowcount).Value

            ComboBoxDistrict1.Text = .Item("City1", rowcount).Value

            ComboBoxSubDistrict1.Text = .Item("SubDistrict1", rowcount).Value

            TextBoxZipCode1.Text = .Item("Zipcode1", rowcount).Value

            ComboBoxCountry1.Text = .Item("Country1", rowcount).Value

            ComboBoxThana1.Text = .Item("Thana1", rowcount).Value

            TextBoxAccountNo.Text = .Item("AccountNo", rowcount).Value
            TextBoxAccountDetails.Text = .Item("AccountDetails", rowcount).Value

            ComboBoxPaymentType.Text = .Item("PaymentType", rowcount).Value

            DateTimePickerJoiningDate.Value = .Item("JoiningDate", rowcount).Value

            DateTimePickerDateofBirth.Value = .Item("DateofBirth", rowcount).Value

            TextBoxPhone.Text = .Item("PhoneNumber", rowcount).Value

            TextBoxFax.Text = .Item("FaxNumber", rowcount).Value

            TextBoxMobile.Text = .Item("MobileNumber", rowcount).Value

            ComboBoxMarritalStatus.Text = .Item("MaritalStatus", rowcount).Value

            ComboBoxEducation.Text = .Item("Education", rowcount).Value


            PictureBoxMember.Image = Nothing

            ' If there is no stored image, PictureBoxMember stays cleared from the line above.
            If Not IsDBNull(.Item("MemberImage", rowcount).Value) Then

                PictureBoxMember.Image = ConvertBytesToImage(.Item("MemberImage", rowcount).Value)

            End If


            ComboBoxMemberType.Text = .Item("UserType", rowcount).Value

            ' Documents are kept as one semicolon-separated string. For example, "ID;Photo;"
            ' splits into "ID", "Photo" and "", and PolulateFromList drops the empty entry. A
            ' DBNull value gives an empty string and therefore no items.
            Dim DocArray As String() = .Item("MemberDocuments", rowcount).Value.ToString.Split(";"c)

            ComboBoxDocuments.Text = ""

            PolulateFromList(ComboBoxDocuments, DocArray)

            CheckBoxPoliceVarification.Checked = (.Item("PoliceVerification", rowcount).Value)


            PictureBoxSignature.Image = Nothing

            If Not IsDBNull(.Item("MemberSignature", rowcount).Value) Then

                PictureBoxSignature.Image = ConvertBytesToImage(.Item("MemberSignature", rowcount).Value)

            End If

            Dim myDepartmentArray As String()
            ' Departments are kept as one comma-separated string. Each department grid row is
            ' unticked first, then ticked if its DepartmentName equals any entry. Entries are not
            ' trimmed, so "Sales, HR" yields " HR", which does not match "HR". Only rows already
            ' loaded by LoadDataDepartments can be ticked.
            myDepartmentArray = (.Item("MemberDepartment", rowcount).Value.ToString.Split(","c))
            For n As Integer = 0 To DataGridViewDepartment.Rows.Count - 1
                DataGridViewDepartment.Item("DepartmentSelect", n).Value = False
                For j As Integer = 0 To myDepartmentArray.Length - 1
                    If DataGridViewDepartment.Item("DepartmentName", n).Value = myDepartmentArray(j) Then
                        DataGridViewDepartment.Item("DepartmentSelect", n).Value = True

                    End If
                Next
            Next
        End With
        ' Extra columns are read by ComboBoxMemberID.Text, not by the grid row's LoginName, and
        ' unlike the handler's query the text is not trimmed here. Every column is coalesced to ''
        ' so the control assignments below receive strings. When this runs through LoadDataP, its
        ' exceptions are caught there.
        SqlText = "Select top 1 coalesce([MemberName1],'') as [MemberName1],coalesce([Education1],'') as [Education1],coalesce([Address3],'') as [Address3],coalesce([District3],'') as [District3],coalesce([SubDistrict3],'') as [SubDistrict3],coalesce([Thana3],'') as [Thana3],coalesce([ZipCode3],'') as [ZipCode3],coalesce([Country3],'') as [Country3],coalesce([Address4],'') as [Address4],coalesce([District4],'') as [District4],coalesce([SubDistrict4],'') as [SubDistrict4],coalesce([Thana4],'') as [Thana4],coalesce([ZipCode4],'') as [ZipCode4],coalesce([Country4],'') as [Country4],coalesce([MarritalStatus1],'') as [MarritalStatus1],coalesce([MemberType1],'') as [MemberType1] from Members  WHERE  LoginName = N'" & ComboBoxMemberID.Text.Replace("'", "''") & "'"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' The same clear-before-fill pattern as in LoadDataP keeps exactly the latest result in
        ' "MembersRest".
        If Not ds.Tables("MembersRest") Is Nothing Then
            ds.Tables("MembersRest").Clear()
        End If
        da.Fill(ds, "MembersRest")
        ' If no row matches, the controls for the third and fourth address sets keep whatever they
        ' showed before.
        If ds.Tables("MembersRest").Rows.Count > 0 Then
            TextBoxMemberName1.Text = ds.Tables("MembersRest").Rows(0)("MemberName1")

            ComboBoxEducation1.Text = ds.Tables("MembersRest").Rows(0)("Education1")
            TextBoxAddress3.Text = ds.Tables("MembersRest").Rows(0)("Address3")
            ComboBoxDistrict3.Text = ds.Tables("MembersRest").Rows(0)("District3")


            ComboBoxSubDistrict3.Text = ds.Tables("MembersRest").Rows(0)("SubDistrict3")
            ComboBoxThana3.Text = ds.Tables("MembersRest").Rows(0)("Thana3")

            TextBoxZipCode3.Text = ds.Tables("MembersRest").Rows(0)("ZipCode3")
            ComboBoxCountry3.Text = ds.Tables("MembersRest").Rows(0)("Country3")
            TextBoxAddress4.Text = ds.Tables("MembersRest").Rows(0)("Address4")
            ComboBoxDistrict4.Text = ds.Tables("MembersRest").Rows(0)("District4")

            ComboBoxSubDistrict4.Text = ds.Tables("MembersRest").Rows(0)("SubDistrict4")
            ComboBoxThana4.Text = ds.Tables("MembersRest").Rows(0)("Thana4")
            TextBoxZipCode4.Text = ds.Tables("MembersRest").Rows(0)("ZipCode4")
            ComboBoxCountry4.Text = ds.Tables("MembersRest").Rows(0)("Country4")


            ComboBoxMarritalStatus1.Text = ds.Tables("MembersRest").Rows(0)("MarritalStatus1")

            ComboBoxMemberType1.Text = ds.Tables("MembersRest").Rows(0)("MemberType1")


        End If

    End Sub
    ''' <summary>
    ''' Rebuilds DataGridViewDepartment from departments with Active=1. This is the list
    ''' LoadDataFromGrid ticks against, so it has to be filled before a member is shown for the
    ''' ticks to appear.
    ''' </summary>
    Private Sub LoadDataDepartments()
        ' DepartmentNameDisplay is coalesced to '' so the grid never receives DBNull for it.
        SqlText = "Select Code,Name,Description,coalesce(DepartmentNameDisplay,'') as DepartmentNameDisplay from Department where Active=1"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If Not ds.Tables("TestSetupDepartment") Is Nothing Then
            ds.Tables("TestSetupDepartment").Clear()
        End If
        da.Fill(ds, "TestSetupDepartment")
        DataGridViewDepartment.Rows.Clear()
        Dim dt As DataTable = ds.Tables("TestSetupDepartment")
        Dim j As Integer = 0
        For i As Integer = 0 To dt.Rows.Count - 1
            DataGridViewDepartment.Rows.Add()
            DataGridViewDepartment.Item("DepartmentCode", j).Value = dt.Rows(i)("Code")
            DataGridViewDepartment.Item("DepartmentName", j).Value = dt.Rows(i)("Name")
            DataGridViewDepartment.Item("DepartmentNameDisplay", j).Value = dt.Rows(i)("DepartmentNameDisplay")
            DataGridViewDepartment.Item("DepartmentDescription", j).Value = dt.Rows(i)("Description")

            j = j + 1
        Next
        dt = Nothing

    End Sub
    ''' <summary>
    ''' Binds a combo box to a one-column table built from the given strings. The column serves as
    ''' both display and value.
    ''' </summary>
    Private Sub PolulateFromList(ByVal combo As ComboBox, ByVal Listvalues As String())

        Dim dtList As New DataTable()
        dtList.Columns.Add("fName", GetType(String))
        For Each value As String In Listvalues
            ' Blank and whitespace-only entries are skipped. The other entries are added as they
            ' are, without trimming.
            If value.Trim <> "" Then
                dtList.Rows.Add(value)

            End If
        Next
        ' Setting DataSource replaces the combo's previous item list with the new table.
        combo.DataSource = dtList
        combo.DisplayMember = "fName"
        combo.ValueMember = "fName"

    End Sub
    ''' <summary>
    ''' Runs on every change to the member ID text, including each keystroke. The barcode is redrawn
    ''' before the empty check, so an empty ID still redraws it.
    ''' </summary>
    Private Sub ComboBoxMemberID_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxMemberID.TextChanged
        Try
            DrawBarCode(ComboBoxMemberID.Text, PictureBoxMemberIDBarcode, 1, 18)
            ' An empty ID exits without clearing anything, so the previously shown member stays on
            ' screen.
            If ComboBoxMemberID.Text = "" Then
                Exit Sub
            End If

            ' Nullable text columns are coalesced to '' and StatusDate to the current date. The
            ' login name is trimmed, and its quotes are doubled inside an N'' Unicode literal.
            SqlText = "SELECT [MemberName],[LoginName],[Status],coalesce(StatusFor,'') as StatusFor,coalesce(StatusDate,getdate()) as StatusDate, Coalesce(Remarks,'') as Remarks, [SecurityQuestion],[SecurityAnswer],[EmailAddress],[AddressLine1],[AddressLine2],[City],[Zipcode],[Country],[JoiningDate],[DateofBirth],[PhoneNumber],[FaxNumber],[MobileNumber],[MaritalStatus],[Education],[SecurityCode],[UserType],[MemberImage],[MemberDocuments],[MemberDepartment],[PoliceVerification],[MemberSignature],[SubDistrict],[Thana],[City1],[Zipcode1],[Country1],[SubDistrict1],[Thana1],Coalesce([IsAuthorized],0) as [IsAuthorized],Coalesce([AuthorizationBy],'') as [AuthorizationBy],Coalesce([AuthorizationByDetails],'') as [AuthorizationByDetails],Coalesce([IsApproved],0) as [IsApproved],Coalesce([ApprovedBy],'') as [ApprovedBy],Coalesce([ApprovedByDetails],'') as [ApprovedByDetails],Coalesce([AccountNo],'') as AccountNo,Coalesce([AccountDetails],'') as [AccountDetails], Coalesce([PaymentType],'') as [PaymentType] FROM [Members] WHERE LoginName = N'" & Trim(ComboBoxMemberID.Text).Replace("'", "''") & "'"
            LoadDataP(SqlText)
            ' Looks up the status description through the member's stored status, replacing what
            ' LoadDataFromGrid set. If the lookup gives empty text, "Active" is shown instead.
            ComboBoxStatus.Text = GetSingleData("MemberStatus", "Description", "select [Description] from MemberStatus Where [Status]=(Select top 1 [Status] From Members Where LoginName='" & ComboBoxMemberID.Text.Replace("'", "''") & "')")
            If ComboBoxStatus.Text = "" Then
                ComboBoxStatus.Text = "Active"
            End If
            ' Takes the newest active EmployeeData row, by JoiningDateTime, whose EmployeeID
            ' equals the member ID, and joins it to its salary setup. With the inner join, an
            ' employee without a salary setup returns no row.
            SqlText = "select HRStatus, EmployeePosition, GrossSalary from (Select top 1 EmployeeID, HRStatus, EmployeePosition  from EmployeeData Where EmployeeID='" & ComboBoxMemberID.Text.Replace("'", "''") & "' and Active=1 Order by JoiningDateTime desc) as ed inner join EmployeeSalarySetup s on ed.EmployeeID=s.EmployeeID "

            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If Not ds.Tables("MemberStatusEmployee") Is Nothing Then
                ds.Tables("MemberStatusEmployee").Clear()
            End If
            da.Fill(ds, "MemberStatusEmployee")
            ' When rows exist, only the first is used. Otherwise the three HR fields are blanked
            ' so they do not keep another member's values.
            If ds.Tables("MemberStatusEmployee").Rows.Count > 0 Then
                TextBoxGrossSalary.Text = ds.Tables("MemberStatusEmployee").Rows(0)("GrossSalary")
                ComboBoxEmployeePosition.Text = ds.Tables("MemberStatusEmployee").Rows(0)("EmployeePosition")
                ComboBoxHRStatus.Text = ds.Tables("MemberStatusEmployee").Rows(0)("HRStatus")

            Else
                TextBoxGrossSalary.Text = ""
                ComboBoxEmployeePosition.Text = ""
                ComboBoxHRStatus.Text = ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, mazedatech)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the ID raises TextChanged. That redraws the barcode for empty text and exits, while
    ''' the member fields keep their values.
    ''' </summary>
    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick

        ComboBoxMemberID.Text = ""

    End Sub


End Class
