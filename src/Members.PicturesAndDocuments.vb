Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class Members
    Inherits System.Windows.Forms.Form

    ''' <summary>A picture chosen from a file, or Nothing when the user cancels.</summary>
    Private Function ChooseImage() As Image
        ' Using disposes the dialog once the choice has been read. CheckFileExists makes the
        ' dialog refuse a typed name that does not match an existing file.
        Using fldlg As New OpenFileDialog
            fldlg.CheckFileExists = True
            ' The text before the bar is the label and the patterns after it are separated by
            ' semicolons, so only files with these five extensions are listed.
            fldlg.Filter = "Image Files (*)|*.bmp;*.gif;*.jpg;*.jpeg;*.png"
            ' Image.FromFile holds the file open while the returned image exists. A file that is
            ' not a readable picture raises an error here, and this method does not catch it.
            If fldlg.ShowDialog() = Windows.Forms.DialogResult.OK Then Return Image.FromFile(fldlg.FileName)
        End Using
        ' Reached on Cancel or when the dialog is closed. Callers test for Nothing and then leave
        ' the picture box and the stored column as they were.
        Return Nothing
    End Function

    ''' <summary>Stores the picture (or none) in the member's column, when the member is saved already.</summary>
    Private Sub SaveMemberImage(ByVal Column As String, ByVal Picture As Image)
        ' Nothing is written while no ID is entered or while the ID has no Members row yet. A
        ' picture picked for an unsaved member stays only in the picture box until ButtonSave
        ' inserts it with the other fields.
        If Trim(ComboBoxMemberID.Text) = "" OrElse NoRecordExists("Members", "LoginName", Trim(ComboBoxMemberID.Text), "", "") Then Exit Sub
        ' The column name is joined into the SQL inside brackets, and the callers pass only
        ' MemberImage or MemberSignature. OleDb binds the two ? markers in the order the
        ' parameters are added, not by their names.
        cmd = New OleDbCommand("Update Members set [" & Column & "]=? where LoginName=?", Conn)
        ' The two-argument If returns the converted bytes unless they are Nothing, and DBNull
        ' otherwise. Deleting a picture therefore sets the column to NULL instead of keeping the
        ' old image.
        cmd.Parameters.Add("@Image", OleDbType.LongVarBinary).Value = If(ConvertImagetoBytes(Picture), CObj(DBNull.Value))
        cmd.Parameters.AddWithValue("@LoginName", Trim(ComboBoxMemberID.Text))
        ' The connection is opened and closed around this single statement.
        Conn.Open()
        ' cmdresults receives the number of rows the update changed, which is 0 when no row has
        ' that LoginName.
        cmdresults = cmd.ExecuteNonQuery()
        Conn.Close()
    End Sub

    Private Sub ButtonAddUpdatePicture_Click(sender As Object, e As EventArgs) Handles ButtonAddUpdatePicture.Click
        Dim Picture As Image = ChooseImage()
        ' Cancelling the dialog leaves both the shown picture and the stored column untouched.
        If Picture Is Nothing Then Exit Sub
        ' The picture box is set before the save. For an unsaved member the picture still reaches
        ' the database later, because ButtonSave reads PictureBoxMember.Image.
        PictureBoxMember.Image = Picture
        SaveMemberImage("MemberImage", Picture)
    End Sub

    Private Sub ButtonDeleteImage_Click(sender As Object, e As EventArgs) Handles ButtonDeleteImage.Click
        ' Clearing the box also matters for members who are not yet saved: ButtonSave and
        ' ButtonUpdate both read the picture boxes, so an empty box is later stored as no picture.
        PictureBoxMember.Image = Nothing
        SaveMemberImage("MemberImage", Nothing)
    End Sub

    Private Sub ButtonAddUpdateSignature_Click(sender As Object, e As EventArgs) Handles ButtonAddUpdateSignature.Click
        ' The signature follows the same flow as the member picture, but it uses
        ' PictureBoxSignature and the MemberSignature column.
        Dim Picture As Image = ChooseImage()
        If Picture Is Nothing Then Exit Sub
        PictureBoxSignature.Image = Picture
        SaveMemberImage("MemberSignature", Picture)
    End Sub

    Private Sub ButtonDeleteSignature_Click(sender As Object, e As EventArgs) Handles ButtonDeleteSignature.Click
        PictureBoxSignature.Image = Nothing
        SaveMemberImage("MemberSignature", Nothing)
    End Sub

    ''' <summary>Saves the fields shown over the member's row (the columns the save writes, the ID kept).</summary>
    Private Sub ButtonUpdate_Click(sender As Object, e As EventArgs) Handles ButtonUpdate.Click
        ' Updating needs an existing row, so an ID that is typed but not yet saved is refused
        ' here. New members go through ButtonSave instead.
        If Trim(ComboBoxMemberID.Text) = "" OrElse NoRecordExists("Members", "LoginName", Trim(ComboBoxMemberID.Text), "", "") Then
            MessageBox.Show("Select Member", belnelor)
            Exit Sub
        End If
        ' Only the name is required. Every other field may be empty and is written exactly as
        ' entered.
        If TextBoxMemberName.Text = "" Then
            MessageBox.Show("Provide Member Name", belnelor)
            Exit Sub
        End If
        If MessageBox.Show("Do you want to update?", belnelor, MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        ' Departments collects DepartmentName from each grid row whose DepartmentSelect cell is
        ' checked. With Sales and Stores ticked the column becomes "Sales,Stores"; with none
        ' ticked it is written empty.
        Dim Departments As New List(Of String)
        For n As Integer = 0 To DataGridViewDepartment.Rows.Count - 1
            If DataGridViewDepartment.Item("DepartmentSelect", n).Value = True Then Departments.Add(DataGridViewDepartment.Item("DepartmentName", n).Value)
        Next
        Try
            ' The connection is opened before the command is built, and the Catch closes it again
            ' whatever step fails.
            Conn.Open()
            ' Each ? is matched to a value by position only. This column list and the value array
            ' below must therefore stay in the same order: 49 columns to set, followed by the
            ' LoginName for the WHERE.
            cmd = New OleDbCommand("update Members set MemberName=?,Status=?,StatusFor=?,StatusDate=?,Remarks=?,EmailAddress=?,AddressLine1=?,AddressLine2=?,City=?,SubDistrict=?,Thana=?,Zipcode=?,Country=?,City1=?,SubDistrict1=?,Thana1=?,Zipcode1=?,Country1=?,AccountNo=?,AccountDetails=?,PaymentType=?,JoiningDate=?,DateofBirth=?,PhoneNumber=?,FaxNumber=?,MobileNumber=?,MaritalStatus=?,Education=?,UserType=?,MemberImage=?,MemberSignature=?,PoliceVerification=?,MemberDepartment=?,MemberName1=?,Education1=?,Address3=?,District3=?,SubDistrict3=?,Thana3=?,ZipCode3=?,Country3=?,Address4=?,District4=?,SubDistrict4=?,Thana4=?,ZipCode4=?,Country4=?,MarritalStatus1=?,MemberType1=? where LoginName=?", Conn)
            ' The City columns take the District combo boxes. Both picture columns use the same If
            ' fallback as SaveMemberImage, so an empty box writes NULL. The trimmed ID comes last
            ' because it fills the WHERE marker.
            For Each Value As Object In New Object() {TextBoxMemberName.Text, ComboBoxStatus.SelectedValue, ComboBoxStatusFor.Text, DateTimePickerStatusDate.Value, TextBoxRemarks.Text, TextBoxEmail.Text, TextBoxAddress1.Text, TextBoxAddress2.Text, ComboBoxDistrict.Text, ComboBoxSubDistrict.Text, ComboBoxThana.Text, TextBoxZipCode.Text, ComboBoxCountry.Text, ComboBoxDistrict1.Text, ComboBoxSubDistrict1.Text, ComboBoxThana1.Text, TextBoxZipCode1.Text, ComboBoxCountry1.Text, TextBoxAccountNo.Text, TextBoxAccountDetails.Text, ComboBoxPaymentType.Text, DateTimePickerJoiningDate.Value, DateTimePickerDateofBirth.Value, TextBoxPhone.Text, TextBoxFax.Text, TextBoxMobile.Text, ComboBoxMarritalStatus.Text, ComboBoxEducation.Text, ComboBoxMemberType.Text, If(ConvertImagetoBytes(PictureBoxMember.Image), CObj(DBNull.Value)), If(ConvertImagetoBytes(PictureBoxSignature.Image), CObj(DBNull.Value)), CheckBoxPoliceVarification.Checked, String.Join(",", Departments),
                    TextBoxMemberName1.Text, ComboBoxEducation1.Text, TextBoxAddress3.Text, ComboBoxDistrict3.Text, ComboBoxSubDistrict3.Text, ComboBoxThana3.Text, TextBoxZipCode3.Text, ComboBoxCountry3.Text, TextBoxAddress4.Text, ComboBoxDistrict4.Text, ComboBoxSubDistrict4.Text, ComboBoxThana4.Text, TextBoxZipCode4.Text, ComboBoxCountry4.Text, ComboBoxMarritalStatus1.Text, ComboBoxMemberType1.Text, Trim(ComboBoxMemberID.Text)}
                ' Every parameter has the same name because only the order of addition matters to
                ' OleDb. AddWithValue infers each parameter's type from the value it is given.
                cmd.Parameters.AddWithValue("@Value", Value)
            Next
            ' An update that matches no row raises no error, which is why the row's existence is
            ' checked before the confirmation.
            cmd.ExecuteNonQuery()
            Conn.Close()
            MessageBox.Show("Updated", belnelor)
        Catch ex As Exception
            ' Close does nothing on a connection that is already closed, so this line is correct
            ' whether the failure came before or after Open.
            Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub CheckBoxAutoCode_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAutoCode.CheckedChanged
        ' With Auto ID the save numbers the member itself.
        ComboBoxMemberID.Enabled = Not CheckBoxAutoCode.Checked
    End Sub

    ''' <summary>
    ''' Choosing a district refills the sub-district and thana lists from two lookup tables, using
    ''' the district text as the key.
    ''' </summary>
    Private Sub ComboBoxDistrict_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxDistrict.SelectedIndexChanged
        SqlText = "select Upazila from BangladeshLocations Where District=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@District", ComboBoxDistrict.Text)
        da.SelectCommand = cmd
        ' The Upazila table is emptied before the fill so the list shows only the new district's
        ' entries. The District1 handler uses Upazila1 and Thana1, so the two address blocks never
        ' share rows.
        If Not ds.Tables("Upazila") Is Nothing Then ds.Tables("Upazila").Clear()
        da.Fill(ds, "Upazila")
        ' PopulateCombo receives the target combo box, the data set, the table name and the column
        ' to list.
        PopulateCombo(ComboBoxSubDistrict, ds, "Upazila", "Upazila")

        ' The second lookup mirrors the first, but reads BangladeshLocationsThana and fills the
        ' Thana table.
        SqlText = "select Thana from BangladeshLocationsThana Where District=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@District", ComboBoxDistrict.Text)
        da.SelectCommand = cmd
        If Not ds.Tables("Thana") Is Nothing Then ds.Tables("Thana").Clear()
        da.Fill(ds, "Thana")
        PopulateCombo(ComboBoxThana, ds, "Thana", "Thana")
    End Sub

    ''' <summary>The permanent address starts as the present one until it is typed.</summary>
    Private Sub TextBoxAddress1_LostFocus(sender As Object, e As EventArgs) Handles TextBoxAddress1.LostFocus
        ' The text is copied only while Address2 is empty, so anything already typed there is
        ' never overwritten.
        If TextBoxAddress2.Text = "" Then TextBoxAddress2.Text = TextBoxAddress1.Text
    End Sub

    Private Sub ComboBoxCountry_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxCountry.LostFocus
        ' The same rule applies to the country: ComboBoxCountry1 is filled only when it has no
        ' text yet.
        If ComboBoxCountry1.Text = "" Then ComboBoxCountry1.Text = ComboBoxCountry.Text
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' RowIndex is -1 for a click on a column header, so header clicks load nothing.
        If e.RowIndex >= 0 Then LoadDataFromGrid()
    End Sub

    Private Sub DataGridView1_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        LoadDataFromGrid()
    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        ' The grid must have focus, so the rows that LoadDataP clears and adds do not each reload
        ' the form. The new-row placeholder at the bottom has no data to load.
        If DataGridView1.CurrentRow Is Nothing OrElse DataGridView1.CurrentRow.IsNewRow OrElse Not DataGridView1.Focused Then Exit Sub
        LoadDataFromGrid()
    End Sub

    Private Sub DataGridView1_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles DataGridView1.RowsAdded
        ' The count leaves out the placeholder row, so five members plus the empty entry row show
        ' 5. Cast lets the LINQ Count run over the row collection.
        LabelTotalMember.Text = DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow)
    End Sub

    Private Sub DataGridView1_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        ' The label is recounted after rows are removed. Rows.Clear in LoadDataP therefore brings
        ' it to 0, and RowsAdded raises it again as rows return.
        LabelTotalMember.Text = DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow)
    End Sub

    ''' <summary>
    ''' LoadDataP for a query whose ? markers take Values in order.
    ''' </summary>
    Private Sub LoadDataP(ByVal SqlText As String, ByVal ParamArray Values() As Object)
        ' Any error while querying or copying rows is shown in a message box, and the grid keeps
        ' whatever rows were added before the error.
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            For Each Value As Object In Values
                ' Markers bind by position, so the values must come in the order their ? marks
                ' appear. With no values the SQL runs as written, which ButtonSearch and
                ' ButtonShowAllMembers rely on.
                cmd.Parameters.AddWithValue("?", Value)
            Next
            da.SelectCommand = cmd
            ' The table is cleared first so rows from an earlier search do not stay in the Members
            ' table.
            If Not IsNothing(ds.Tables("Members")) Then ds.Tables("Members").Clear()
            da.Fill(ds, "Members")
            ' The grid is rebuilt row by row rather than bound, so it must already have a column
            ' for every name in the list below.
            DataGridView1.Rows.Clear()
            For Each Row As DataRow In ds.Tables("Members").Rows
                Dim j As Integer = DataGridView1.Rows.Add()
                ' Each name must be a column of both the query result and the grid. A query that
                ' leaves one out fails at Row(Name), which ends in the Catch.
                For Each Name As String In {"MemberName", "LoginName", "Status", "StatusFor", "StatusDate", "Remarks", "EmailAddress", "AddressLine1", "AddressLine2", "City", "Zipcode", "Country", "JoiningDate", "DateofBirth", "PhoneNumber", "FaxNumber", "MobileNumber", "MaritalStatus", "Education", "UserType", "MemberImage", "MemberDepartment", "MemberDocuments", "PoliceVerification", "MemberSignature", "SubDistrict", "Thana", "City1", "Zipcode1", "Country1", "SubDistrict1", "Thana1", "IsAuthorized", "AuthorizationBy", "AuthorizationByDetails", "IsApproved", "ApprovedBy", "ApprovedByDetails", "AccountNo", "AccountDetails", "PaymentType"}
                    DataGridView1.Item(Name, j).Value = Row(Name)
                Next
            Next
            ' Once the grid is refilled, these edit boxes and both pictures are cleared, so no
            ' value from the previous member remains when the new list is empty.
            For Each Box As Control In {TextBoxMemberName, TextBoxEmail, TextBoxAddress1, TextBoxAddress2, TextBoxZipCode, TextBoxPhone, TextBoxMobile, TextBoxFax, ComboBoxDistrict1, ComboBoxCountry1, ComboBoxSubDistrict1, TextBoxZipCode1}
                Box.Text = ""
            Next
            PictureBoxMember.Image = Nothing
            PictureBoxSignature.Image = Nothing
            ' When there is at least one match, LoadDataFromGrid fills the form from the grid.
            ' When there are none, the form stays cleared.
            If ds.Tables("Members").Rows.Count > 0 Then LoadDataFromGrid()
        Catch ex As Exception
            MessageBox.Show(ex.Message, mazedatech)
        End Try
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' An emptied search box runs no query, so the grid keeps the last results.
        If TextBoxSearchValue.Text = "" Then Exit Sub
        ' The % on both sides makes LIKE match anywhere in the value. Typing 01 gives %01%, which
        ' matches both 0171 and 1201.
        Dim Value As String = "%" & TextBoxSearchValue.Text & "%"
        ' The same pattern is bound to all three markers, so a row is listed when its login name,
        ' member name or mobile number contains the text.
        LoadDataP("SELECT [MemberName],[LoginName],[Status],coalesce(StatusFor,'') as StatusFor,coalesce(StatusDate,getdate()) as StatusDate, Coalesce(Remarks,'') as Remarks,[SecurityQuestion],[SecurityAnswer],[EmailAddress],[AddressLine1],[AddressLine2],[City],[Zipcode],[Country],[JoiningDate],[DateofBirth],[PhoneNumber],[FaxNumber],[MobileNumber],[MaritalStatus],[Education],[SecurityCode],[UserType],[MemberImage],[MemberDocuments],[MemberDepartment],[PoliceVerification],[MemberSignature],[SubDistrict],[Thana],[City1],[Zipcode1],[Country1],[SubDistrict1],[Thana1],Coalesce([IsAuthorized],0) as [IsAuthorized],Coalesce([AuthorizationBy],'') as [AuthorizationBy],Coalesce([AuthorizationByDetails],'') as [AuthorizationByDetails],Coalesce([IsApproved],0) as [IsApproved],Coalesce([ApprovedBy],'') as [ApprovedBy],Coalesce([ApprovedByDetails],'') as [ApprovedByDetails],Coalesce([AccountNo],'') as AccountNo,Coalesce([AccountDetails],'') as [AccountDetails],Coalesce([PaymentType],'') as [PaymentType] FROM [Members] WHERE LoginName like ? or MemberName like ? or MobileNumber like ?", Value, Value, Value)
    End Sub

    Private Sub ButtonBrowse_Click(sender As Object, e As EventArgs) Handles ButtonBrowse.Click
        Using fldlg As New OpenFileDialog
            fldlg.CheckFileExists = True
            ' Only the chosen path is stored here. ButtonFileUpload reads it back from
            ' TextBoxFileName.
            If fldlg.ShowDialog() = Windows.Forms.DialogResult.OK Then TextBoxFileName.Text = fldlg.FileName
        End Using
    End Sub

    ''' <summary>The member's document folder on the file server (UploadCredential).</summary>
    Private Function DocumentAddress() As String
        ' With ServerName srv and the ID " 42 " typed, the result is the http scheme followed by
        ' srv/MemberDocuments/42. The ID is trimmed, and the UploadCredential table must have at
        ' least one row.
        Return "http://" & ds.Tables("UploadCredential").Rows(0)("ServerName") & "/MemberDocuments/" & Trim(ComboBoxMemberID.Text)
    End Function

    ''' <summary>Puts the chosen file on the file server and lists it among the member's documents.</summary>
    Private Sub ButtonFileUpload_Click(sender As Object, e As EventArgs) Handles ButtonFileUpload.Click
        ' Or evaluates both tests, but each is a plain text comparison, so nothing else runs.
        If ComboBoxMemberID.Text = "" Or TextBoxFileName.Text = "" Then
            MessageBox.Show("Please select ID and file.", belnelor)
            Exit Sub
        End If
        Dim Credential As DataRow = ds.Tables("UploadCredential").Rows(0)
        ' Backslashes become slashes before the name is taken, so C:\Docs\cv.pdf yields cv.pdf.
        ' Only this bare name is used on the server and in the stored list.
        Dim FileName As String = IO.Path.GetFileName(TextBoxFileName.Text.Replace("\", "/"))
        ' UploadFile returns Success or the text of the exception that stopped it, so the string
        ' test below is the only error signal.
        Dim Result As String = UploadFile(TextBoxFileName.Text, FileName, DocumentAddress(), Convert.ToString(Credential("UploadPortNo")), Convert.ToString(Credential("UploadUserName")), Convert.ToString(Credential("UploadUserPassword")))
        If Result <> "Success" Then
            MessageBox.Show(Result, belnelor)
            Exit Sub
        End If
        ' The UPDATE appends the name plus a ; terminator, treating NULL as empty; the SELECT in
        ' the same batch returns the new list. Adding cv.pdf to a.jpg; gives a.jpg;cv.pdf;.
        SqlText = "Update Members set MemberDocuments=coalesce(MemberDocuments,'') + ? + ';' where LoginName=?; Select MemberDocuments from Members Where LoginName=?;"
        cmd = New OleDbCommand(SqlText, Conn)
        ' The markers are bound as document, then login for the UPDATE, then login again for the
        ' SELECT. Each ? needs its own parameter even when the value repeats.
        cmd.Parameters.AddWithValue("@Document", FileName)
        cmd.Parameters.AddWithValue("@LoginName", ComboBoxMemberID.Text)
        cmd.Parameters.AddWithValue("@LoginName2", ComboBoxMemberID.Text)
        da.SelectCommand = cmd
        If Not ds.Tables("FileUploaded") Is Nothing Then ds.Tables("FileUploaded").Clear()
        da.Fill(ds, "FileUploaded")
        ' Splitting a.jpg;cv.pdf; gives a.jpg, cv.pdf and a trailing empty entry, and all three go
        ' to PolulateFromList. Rows(0) needs the member's row to exist.
        PolulateFromList(ComboBoxDocuments, ds.Tables("FileUploaded").Rows(0).Item("MemberDocuments").ToString.Split(";"))
        ' With the path cleared, a second click stops at the check above instead of uploading the
        ' same file again.
        TextBoxFileName.Text = ""
        MessageBox.Show("Document Uploaded", belnelor)
    End Sub

    ''' <summary>Fetches the chosen document from the file server and opens it.</summary>
    Private Sub ButtonShowDocument_Click(sender As Object, e As EventArgs) Handles ButtonShowDocument.Click
        ' Both a member ID and a document name from the list are needed.
        If ComboBoxMemberID.Text = "" Or ComboBoxDocuments.Text = "" Then
            MessageBox.Show("Please select the file.", belnelor)
            Exit Sub
        End If
        Dim Credential As DataRow = ds.Tables("UploadCredential").Rows(0)
        ' The file is fetched from the same folder that DocumentAddress builds for uploads.
        ' DownloadFile writes it into the public Downloads folder under its own name.
        Dim Result As String = DownloadFile(ComboBoxDocuments.Text, DocumentAddress(), Convert.ToString(Credential("UploadPortNo")), Convert.ToString(Credential("UploadUserName")), Convert.ToString(Credential("UploadUserPassword")))
        If Result <> "Success" Then
            MessageBox.Show(Result, belnelor)
            Exit Sub
        End If
        Try
            ' This opens the path DownloadFile has just written, so the two must use the same
            ' folder and file name. A failure to open is shown rather than raised.
            Process.Start("C:\Users\Public\Downloads\" + ComboBoxDocuments.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ButtonShowMemberDetials_Click(sender As Object, e As EventArgs) Handles ButtonShowMemberDetials.Click
        If Trim(ComboBoxMemberID.Text) = "" Then
            MessageBox.Show("Select Member", belnelor)
            Exit Sub
        End If
        Dim Details As New MemberDetails
        ' The trimmed ID is passed to the new form through its LabelMemberID before Show is
        ' called.
        Details.LabelMemberID.Text = Trim(ComboBoxMemberID.Text)
        ' Sharing MdiParent opens the details form inside the same main window as this form.
        Details.MdiParent = Me.MdiParent
        Details.Show()
    End Sub

    ''' <summary>The member's details as a report, from the same record the card prints.</summary>
    Private Sub ButtonPrintPreviewMemberDetails_Click(sender As Object, e As EventArgs) Handles ButtonPrintPreviewMemberDetails.Click
        Try
            ' The procedure receives a report name, two fixed literal arguments and, through the
            ' single ? marker, the selected member ID.
            cmd = New OleDbCommand("exec spEmployeeReports 'MemberDetails','10/14/2000','10/14/2024 11:59:59 PM',?", Conn)
            cmd.Parameters.AddWithValue("@LoginName", ComboBoxMemberID.Text)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If Not ds.Tables("MemberDetailsReport") Is Nothing Then ds.Tables("MemberDetailsReport").Clear()
            da.Fill(ds, "MemberDetailsReport")
            For Each row As DataRow In ds.Tables("MemberDetailsReport").Rows
                ' Every returned row gets the bytes of PictureBoxMemberIDBarcode, so the result
                ' needs a MemberIDBarcode column for this assignment and for the report.
                row("MemberIDBarcode") = ConvertImagetoBytes(PictureBoxMemberIDBarcode.Image)
            Next
            Dim rptdoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The .rpt file is loaded from the Reports folder under ResourcePath and bound to the
            ' filled table before the viewer form shows it.
            rptdoc.Load(ResourcePath & "\Reports\CrystalReportOMSMemberDetails.rpt")
            rptdoc.SetDataSource(ds.Tables("MemberDetailsReport"))
            Dim Report As New Report
            Report.CrystalReportViewer1.ReportSource = rptdoc
            Report.WindowState = FormWindowState.Maximized
            Report.MdiParent = Me.MdiParent
            Report.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
End Class
