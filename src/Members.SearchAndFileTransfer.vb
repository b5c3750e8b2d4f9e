Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports i00BindingList.UserControl1
Imports System.IO
Imports System.Net
Imports System.IO.Path
Imports System.Security.Cryptography.X509Certificates
Partial Public Class Members
    Inherits System.Windows.Forms.Form

    Private Sub ButtonSearch_Click(sender As Object, e As EventArgs) Handles ButtonSearch.Click
        ' The first non-empty box wins, in the order ID, name, department, mobile. With all four
        ' empty nothing is searched.
        If TextBoxSearchByID.Text <> "" Then
            ' Every ' in the text is doubled before it goes inside the N'%...%' literal, so a'b
            ' becomes a''b and the literal stays closed. The surrounding % makes LIKE match
            ' anywhere in LoginName.
            SqlText = "SELECT [MemberName],[LoginName],[Status],[SecurityQuestion],[SecurityAnswer],[EmailAddress],[AddressLine1],[AddressLine2],[City],[Zipcode],[Country],[JoiningDate],[DateofBirth],[PhoneNumber],[FaxNumber],[MobileNumber],[MaritalStatus],[Education],[SecurityCode],[UserType],[MemberImage],[MemberDocuments],[MemberDepartment],[PoliceVerification],[MemberSignature],[SubDistrict],[Thana],[City1],[Zipcode1],[Country1],[SubDistrict1],[Thana1],Coalesce([IsAuthorized],0) as [IsAuthorized],Coalesce([AuthorizationBy],'') as [AuthorizationBy],Coalesce([AuthorizationByDetails],'') as [AuthorizationByDetails],Coalesce([IsApproved],0) as [IsApproved],Coalesce([ApprovedBy],'') as [ApprovedBy],Coalesce([ApprovedByDetails],'') as [ApprovedByDetails],coalesce(StatusFor,'') as StatusFor,coalesce(StatusDate,getdate()) as StatusDate,coalesce(Remarks,'') as Remarks,Coalesce([AccountNo],'') as AccountNo,Coalesce([AccountDetails],'') as [AccountDetails],Coalesce([PaymentType],'') as [PaymentType] FROM [Members] WHERE LoginName like N'%" + TextBoxSearchByID.Text.Replace("'", "''") + "%'"
        ElseIf TextBoxSearchByName.Text <> "" Then
            SqlText = "SELECT [MemberName],[LoginName],[Status],[SecurityQuestion],[SecurityAnswer],[EmailAddress],[AddressLine1],[AddressLine2],[City],[Zipcode],[Country],[JoiningDate],[DateofBirth],[PhoneNumber],[FaxNumber],[MobileNumber],[MaritalStatus],[Education],[SecurityCode],[UserType],[MemberImage],[MemberDocuments],[MemberDepartment],[PoliceVerification],[MemberSignature],[SubDistrict],[Thana],[City1],[Zipcode1],[Country1],[SubDistrict1],[Thana1],Coalesce([IsAuthorized],0) as [IsAuthorized],Coalesce([AuthorizationBy],'') as [AuthorizationBy],Coalesce([AuthorizationByDetails],'') as [AuthorizationByDetails],Coalesce([IsApproved],0) as [IsApproved],Coalesce([ApprovedBy],'') as [ApprovedBy],Coalesce([ApprovedByDetails],'') as [ApprovedByDetails],coalesce(StatusFor,'') as StatusFor,coalesce(StatusDate,getdate()) as StatusDate,coalesce(Remarks,'') as Remarks,Coalesce([AccountNo],'') as AccountNo,Coalesce([AccountDetails],'') as [AccountDetails],Coalesce([PaymentType],'') as [PaymentType] FROM [Members] WHERE MemberName like N'%" + TextBoxSearchByName.Text.Replace("'", "''") + "%'"
        ElseIf TextBoxSearchByDepartment.Text <> "" Then
            ' MemberDepartment holds the comma-joined names written by ButtonSave and
            ' ButtonUpdate, so searching Stores finds members whose list includes it.
            SqlText = "SELECT [MemberName],[LoginName],[Status],[SecurityQuestion],[SecurityAnswer],[EmailAddress],[AddressLine1],[AddressLine2],[City],[Zipcode],[Country],[JoiningDate],[DateofBirth],[PhoneNumber],[FaxNumber],[MobileNumber],[MaritalStatus],[Education],[SecurityCode],[UserType],[MemberImage],[MemberDocuments],[MemberDepartment],[PoliceVerification],[MemberSignature],[SubDistrict],[Thana],[City1],[Zipcode1],[Country1],[SubDistrict1],[Thana1],Coalesce([IsAuthorized],0) as [IsAuthorized],Coalesce([AuthorizationBy],'') as [AuthorizationBy],Coalesce([AuthorizationByDetails],'') as [AuthorizationByDetails],Coalesce([IsApproved],0) as [IsApproved],Coalesce([ApprovedBy],'') as [ApprovedBy],Coalesce([ApprovedByDetails],'') as [ApprovedByDetails],coalesce(StatusFor,'') as StatusFor,coalesce(StatusDate,getdate()) as StatusDate,coalesce(Remarks,'') as Remarks,Coalesce([AccountNo],'') as AccountNo,Coalesce([AccountDetails],'') as [AccountDetails],Coalesce([PaymentType],'') as [PaymentType] FROM [Members] WHERE MemberDepartment like N'%" + TextBoxSearchByDepartment.Text.Replace("'", "''") + "%'"
        ElseIf TextBoxSearchByMobile.Text <> "" Then
            SqlText = "SELECT [MemberName],[LoginName],[Status],[SecurityQuestion],[SecurityAnswer],[EmailAddress],[AddressLine1],[AddressLine2],[City],[Zipcode],[Country],[JoiningDate],[DateofBirth],[PhoneNumber],[FaxNumber],[MobileNumber],[MaritalStatus],[Education],[SecurityCode],[UserType],[MemberImage],[MemberDocuments],[MemberDepartment],[PoliceVerification],[MemberSignature],[SubDistrict],[Thana],[City1],[Zipcode1],[Country1],[SubDistrict1],[Thana1],Coalesce([IsAuthorized],0) as [IsAuthorized],Coalesce([AuthorizationBy],'') as [AuthorizationBy],Coalesce([AuthorizationByDetails],'') as [AuthorizationByDetails],Coalesce([IsApproved],0) as [IsApproved],Coalesce([ApprovedBy],'') as [ApprovedBy],Coalesce([ApprovedByDetails],'') as [ApprovedByDetails],coalesce(StatusFor,'') as StatusFor,coalesce(StatusDate,getdate()) as StatusDate,coalesce(Remarks,'') as Remarks,Coalesce([AccountNo],'') as AccountNo,Coalesce([AccountDetails],'') as [AccountDetails],Coalesce([PaymentType],'') as [PaymentType] FROM [Members] WHERE MobileNumber like N'%" + TextBoxSearchByMobile.Text.Replace("'", "''") + "%'"
        Else : Exit Sub
        End If
        ' The search text is already part of the SQL, so LoadDataP receives no parameter values.
        LoadDataP(SqlText)
    End Sub

    Private Sub ComboBoxMemberID_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxMemberID.SelectedIndexChanged
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub ComboBoxDistrict1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxDistrict1.SelectedIndexChanged
        ' This mirrors ComboBoxDistrict_SelectedIndexChanged for the District1 set, but fills
        ' Upazila1 and Thana1 so each address block keeps its own rows.
        SqlText = "select Upazila from BangladeshLocations Where District=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@District", ComboBoxDistrict1.Text)
        da.SelectCommand = cmd
        If Not ds.Tables("Upazila1") Is Nothing Then ds.Tables("Upazila1").Clear()
        da.Fill(ds, "Upazila1")
        ' The table name is Upazila1, but the column listed is still Upazila, as the query names
        ' it.
        PopulateCombo(ComboBoxSubDistrict1, ds, "Upazila1", "Upazila")

        SqlText = "select Thana from BangladeshLocationsThana Where District=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@District", ComboBoxDistrict1.Text)
        da.SelectCommand = cmd
        If Not ds.Tables("Thana1") Is Nothing Then ds.Tables("Thana1").Clear()
        da.Fill(ds, "Thana1")
        PopulateCombo(ComboBoxThana1, ds, "Thana1", "Thana")

    End Sub


    Private Sub ButtonChangeMemberPassword_Click(sender As Object, e As EventArgs) Handles ButtonChangeMemberPassword.Click
        Try
            ' Both the member ID and the new password are required before the confirmation is
            ' asked.
            If ComboBoxMemberID.Text = "" Then
                MessageBox.Show("Select Member", belnelor)
                Exit Sub
            End If
            If txtPassword.Text = "" Then
                MessageBox.Show("Provide Password", belnelor)
                Exit Sub
            End If
            If MessageBox.Show("Are you sure to change member password?", belnelor, MessageBoxButtons.YesNo) = DialogResult.Yes Then
                ' The markers take the password first and the login name second, in the order the
                ' parameters are added below.
                SqlText = "Update Members Set Password=? Where LoginName=?"
                cmd = New OleDbCommand(SqlText, Conn)
                cmd.Parameters.AddWithValue("@Password", txtPassword.Text)
                cmd.Parameters.AddWithValue("@LoginName", ComboBoxMemberID.Text)
                da.SelectCommand = cmd
                If Not ds.Tables("MemberPasswordChange") Is Nothing Then ds.Tables("MemberPasswordChange").Clear()
                ' The UPDATE runs when the fill executes the command. It returns no rows, so the
                ' MemberPasswordChange table stays empty.
                da.Fill(ds, "MemberPasswordChange")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)

        End Try
    End Sub

    Private Sub ButtonMemberCard1_Click(sender As Object, e As EventArgs) Handles ButtonMemberCard1.Click
        ' This uses the same procedure and arguments as the details report, with the selected ID
        ' as the only marker.
        SqlText = "exec spEmployeeReports 'MemberDetails','10/14/2000','10/14/2024 11:59:59 PM',?"
        ' The wait cursor is set back to default on both the success path and the error path.
        Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@LoginName", ComboBoxMemberID.Text)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If Not ds.Tables("MemberCard") Is Nothing Then ds.Tables("MemberCard").Clear()
            da.Fill(ds, "MemberCard")

            Dim ImgB As Byte()
            ImgB = Nothing
            ' The barcode is converted once, and the same bytes are put into every row of
            ' MemberCard.
            ImgB = ConvertImagetoBytes(PictureBoxMemberIDBarcode.Image)

            For i As Int32 = 0 To ds.Tables("MemberCard").Rows.Count - 1
                ds.Tables("MemberCard").Rows(i)("MemberIDBarcode") = ImgB
            Next i
            ImgB = Nothing
            Dim rptdoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The first card layout is loaded from the Reports folder under ResourcePath and bound
            ' to MemberCard.
            rptdoc.Load(ResourcePath & "\Reports\CrystalReportOMSMemberCard1.rpt")
            rptdoc.SetDataSource(ds.Tables("MemberCard"))
            ' A4 portrait is set on the report before it goes to the viewer.
            rptdoc.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
            rptdoc.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait

            Dim Report As New Report
            Report.CrystalReportViewer1.ReportSource = rptdoc

            Report.WindowState = FormWindowState.Maximized
            Report.MdiParent = Me.MdiParent
            Report.Show()
            ' MemberCard is emptied once the viewer form has been shown.
            ds.Tables("MemberCard").Clear()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' UploadFile reads the whole source file into memory and builds the target URL from the folder
    ''' address, optional port and file name. It sends the bytes with an HTTP PUT using the given
    ''' credentials and returns Success, or the message of the exception that stopped it.
    ''' </summary>
    Public Function UploadFile(ByVal sourceFile As String, ByVal fileName As String, ByVal address As String, ByVal portNo As String, ByVal userName As String, ByVal password As String) As String
        Dim mstrmOutput As MemoryStream = New MemoryStream()
        Dim fstream As Stream = Nothing

        Try
            fstream = File.Open(sourceFile, FileMode.Open, FileAccess.Read)
            fstream.CopyTo(mstrmOutput)

            Dim contentLength As Long = mstrmOutput.Length
            Dim newFtpPath As String = address
            Dim newPortNo As String = portNo
            ' An empty port leaves the address unchanged. Otherwise the host is rewritten as
            ' host:port, so srv with port 8080 becomes srv:8080.
            If newPortNo <> "" Then
                Dim uri = New Uri(newFtpPath)
                Dim host As String = uri.Host

                newFtpPath = newFtpPath.Replace(host, host + ":" + newPortNo)
            End If

            ' Trailing slashes are trimmed before one slash and the name are added, so a folder
            ' address with or without a final slash ends in /42/cv.pdf.
            newFtpPath = newFtpPath.TrimEnd("/"c) + "/" + fileName

            Dim request As HttpWebRequest = DirectCast(WebRequest.Create(newFtpPath), HttpWebRequest)

            request.Credentials = New NetworkCredential(userName, password)
            ' PreAuthenticate lets later requests to the same path send the credentials without
            ' first waiting for a challenge.
            request.PreAuthenticate = True
            request.Method = "PUT"
            request.ContentType = "application/x-www-form-urlencoded"
            ' Overwrite T is the WebDAV header that asks the server to replace a file of the same
            ' name.
            request.Headers.Add("Overwrite", "T")
            request.ContentLength = mstrmOutput.Length
            request.SendChunked = True

            Dim requestStream As Stream = request.GetRequestStream()

            Dim bytes As Byte()
            ' GetBuffer returns the stream's whole internal array, which can be longer than the
            ' data, so exactly Length bytes are written.
            bytes = mstrmOutput.GetBuffer()
            requestStream.Write(bytes, 0, CType(mstrmOutput.Length, Integer))
            requestStream.Close()


            ' GetResponse raises on an error status, and the Catch returns that message. A normal
            ' response is closed at once because nothing is read from it.
            Dim response As HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)
            response.Close()

            fstream.Dispose()
            mstrmOutput.Dispose()

        Catch ex As Exception
            Return ex.Message
        Finally
            ' The Finally releases the source file on the error path as well.
            If fstream IsNot Nothing Then fstream.Dispose()
        End Try

        ' This line is reached only when no exception occurred during the upload.
        Return "Success"
    End Function


    ''' <summary>
    ''' DownloadFile builds the URL the same way as UploadFile, fetches it with a GET and streams
    ''' the body into the public Downloads folder under fileName. It returns Success, or the message
    ''' of the exception that stopped it.
    ''' </summary>
    Public Function DownloadFile(ByVal fileName As String, ByVal address As String, ByVal portNo As String, ByVal userName As String, ByVal password As String) As String

        Try
            Dim newFtpPath As String = address
            Dim newPortNo As String = portNo
            ' The same port rule applies here: an empty port keeps the address, otherwise
            ' host:port replaces the host.
            If newPortNo <> "" Then
                Dim uri = New Uri(newFtpPath)
                Dim host As String = uri.Host

                newFtpPath = newFtpPath.Replace(host, host + ":" + newPortNo)
            End If

            newFtpPath = newFtpPath.TrimEnd("/"c) + "/" + fileName

            Dim wReq As System.Net.HttpWebRequest = System.Net.WebRequest.Create(newFtpPath)

            wReq.Credentials = New NetworkCredential(userName, password)
            wReq.PreAuthenticate = True
            wReq.Method = "GET"
            wReq.ContentType = "application/x-www-form-urlencoded"

            Dim Length As Integer = 0

            ' An error status raises here and comes back as the returned message before any local
            ' file is created.
            Dim wResp As System.Net.WebResponse = wReq.GetResponse
            If Not wResp Is Nothing Then
                Dim sResp As System.IO.Stream = Nothing
                Dim sFile As System.IO.FileStream = Nothing
                Try
                sResp = wResp.GetResponseStream
                ' File.Create replaces any earlier copy with the same name, so opening a document
                ' again shows the latest download.
                sFile = File.Create("C:\Users\Public\Downloads\" + fileName)

                Dim buffer(1024) As Byte
                ' Each read takes up to 1024 bytes and exactly what it returned is written. Read
                ' returns 0 only at the end of the response, which ends the loop.
                Dim bytesRead As Integer = sResp.Read(buffer, 0, 1024)

                While bytesRead > 0
                    Length += bytesRead
                    sFile.Write(buffer, 0, bytesRead)
                    bytesRead = sResp.Read(buffer, 0, 1024)

                End While
                sFile.Dispose()
                sResp.Dispose()
                Finally
                    ' The Finally closes the file, the response stream and the response even when
                    ' a read or write fails.
                    If sFile IsNot Nothing Then sFile.Dispose()
                    If sResp IsNot Nothing Then sResp.Dispose()
                    wResp.Close()
                End Try
            End If

        Catch ex As Exception
            Return ex.Message
        End Try

        Return "Success"

    End Function

    Private Sub ButtonDeleteFile_Click(sender As Object, e As EventArgs) Handles ButtonDeleteFile.Click
        ' Each missing value shows a message and moves the focus to the field that needs it.
        If ComboBoxMemberID.Text = "" Then
            MessageBox.Show("Please select ID")
            ComboBoxMemberID.Focus()
            Exit Sub
        End If
        If ComboBoxDocuments.Text = "" Then
            MessageBox.Show("Please select the file.")
            ComboBoxDocuments.Focus()
            Exit Sub
        End If
        Try
            ' The server copy at //ServerName/MemberDocuments/ID/name is removed first. If that
            ' fails, the Catch shows the error and the stored list stays as it was.
            My.Computer.FileSystem.DeleteFile("//" + ds.Tables("UploadCredential").Rows(0)("ServerName") + "/MemberDocuments/" + ComboBoxMemberID.Text + "/" + ComboBoxDocuments.Text)
            ' replace drops the name together with its ; terminator, so removing cv.pdf from
            ' a.jpg;cv.pdf; leaves a.jpg;. The SELECT in the same batch returns the new list for
            ' the combo.
            SqlText = "Update Members set MemberDocuments=replace(coalesce(MemberDocuments,''),? + ';','') where LoginName=?; Select MemberDocuments from Members Where LoginName=?;"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@Document", ComboBoxDocuments.Text)
            cmd.Parameters.AddWithValue("@LoginName", ComboBoxMemberID.Text)
            cmd.Parameters.AddWithValue("@LoginName2", ComboBoxMemberID.Text)
            da.SelectCommand = cmd
            If Not ds.Tables("FileUploaded") Is Nothing Then ds.Tables("FileUploaded").Clear()
            da.Fill(ds, "FileUploaded")
            MessageBox.Show("Document Deleted", belnelor)
            Dim str() As String
            str = ds.Tables("FileUploaded").Rows(0).Item("MemberDocuments").ToString.Split(";")
            ' The text is cleared before the list is refilled so the deleted name does not stay in
            ' the combo box.
            ComboBoxDocuments.Text = ""
            PolulateFromList(ComboBoxDocuments, str)

        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)

        End Try

    End Sub

    Private Sub ButtonShowAllMembers_Click(sender As Object, e As EventArgs) Handles ButtonShowAllMembers.Click
        ' With no WHERE clause every member is listed. The coalesce calls give empty text, 0 or
        ' the current date where the column is NULL.
        SqlText = "SELECT [MemberName],[LoginName],[Status],coalesce(StatusFor,'') as StatusFor,coalesce(StatusDate,getdate()) as StatusDate, Coalesce(Remarks,'') as Remarks,[SecurityQuestion],[SecurityAnswer],[EmailAddress],[AddressLine1],[AddressLine2],[City],[Zipcode],[Country],[JoiningDate],[DateofBirth],[PhoneNumber],[FaxNumber],[MobileNumber],[MaritalStatus],[Education],[SecurityCode],[UserType],[MemberImage],[MemberDocuments],[MemberDepartment],[PoliceVerification],[MemberSignature],[SubDistrict],[Thana],[City1],[Zipcode1],[Country1],[SubDistrict1],[Thana1],Coalesce([IsAuthorized],0) as [IsAuthorized],Coalesce([AuthorizationBy],'') as [AuthorizationBy],Coalesce([AuthorizationByDetails],'') as [AuthorizationByDetails],Coalesce([IsApproved],0) as [IsApproved],Coalesce([ApprovedBy],'') as [ApprovedBy],Coalesce([ApprovedByDetails],'') as [ApprovedByDetails],Coalesce([AccountNo],'') as AccountNo,Coalesce([AccountDetails],'') as [AccountDetails],Coalesce([PaymentType],'') as [PaymentType] FROM [Members]"
        LoadDataP(SqlText)
    End Sub

    Private Sub ButtonCard2_Click(sender As Object, e As EventArgs) Handles ButtonCard2.Click
        ' This follows the same flow as ButtonMemberCard1, but asks the procedure for
        ' HemophiliaMemberList and uses the second card layout.
        SqlText = "exec spEmployeeReports 'HemophiliaMemberList','10/14/2000','10/14/2024 11:59:59 PM',?"
        Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@LoginName", ComboBoxMemberID.Text)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If Not ds.Tables("MemberCard") Is Nothing Then ds.Tables("MemberCard").Clear()
            da.Fill(ds, "MemberCard")

            Dim ImgB As Byte()
            ImgB = Nothing
            ImgB = ConvertImagetoBytes(PictureBoxMemberIDBarcode.Image)

            For i As Int32 = 0 To ds.Tables("MemberCard").Rows.Count - 1
                ds.Tables("MemberCard").Rows(i)("MemberIDBarcode") = ImgB
            Next i
            ImgB = Nothing
            Dim rptdoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The second card layout is loaded from the same Reports folder.
            rptdoc.Load(ResourcePath & "\Reports\CrystalReportOMSMemberCard2.rpt")
            rptdoc.SetDataSource(ds.Tables("MemberCard"))
            rptdoc.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
            rptdoc.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
            Dim Report As New Report
            Report.CrystalReportViewer1.ReportSource = rptdoc
            Report.WindowState = FormWindowState.Maximized
            Report.MdiParent = Me.MdiParent
            Report.Show()
            ' MemberCard is emptied after the viewer is shown, as in ButtonMemberCard1.
            ds.Tables("MemberCard").Clear()
            If Not IsNothing(rptdoc) Then
                rptdoc = Nothing
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the fields as a new Members row (the columns LoadDataFromGrid reads). With Auto ID the
    ''' member takes the next number; the saved member is then shown again from its ID.
    ''' </summary>
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        If TextBoxMemberName.Text = "" Then
            MessageBox.Show("Provide Member Name", belnelor)
            Exit Sub
        End If
        ' With Auto ID, the new ID is the highest numeric LoginName plus one, which is 1 for an
        ' empty table; with IDs 7 and 12 it is 13. Otherwise the trimmed typed ID is used.
        Dim MemberID As String = If(CheckBoxAutoCode.Checked, GetSingleData("Members", "LoginName", "select coalesce(max(cast(LoginName as int)),0)+1 as LoginName from Members"), Trim(ComboBoxMemberID.Text))
        ' An empty ID, or one that already has a row, stops the save, so this path never writes
        ' over an existing member. ButtonUpdate handles existing rows.
        If MemberID = "" OrElse Not NoRecordExists("Members", "LoginName", MemberID, "", "") Then
            MessageBox.Show("Provide a new Member ID", belnelor)
            Exit Sub
        End If
        If MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        Dim Departments As New List(Of String)
        For n As Integer = 0 To DataGridViewDepartment.Rows.Count - 1
            If DataGridViewDepartment.Item("DepartmentSelect", n).Value = True Then Departments.Add(DataGridViewDepartment.Item("DepartmentName", n).Value)
        Next
        Try
            Conn.Open()
            ' The markers are filled by position, so the 51 values below must follow the column
            ' order exactly, starting with the ID.
            cmd = New OleDbCommand("insert into Members (LoginName,MemberName,Status,StatusFor,StatusDate,Remarks,EmailAddress,AddressLine1,AddressLine2,City,SubDistrict,Thana,Zipcode,Country,City1,SubDistrict1,Thana1,Zipcode1,Country1,AccountNo,AccountDetails,PaymentType,JoiningDate,DateofBirth,PhoneNumber,FaxNumber,MobileNumber,MaritalStatus,Education,UserType,MemberImage,MemberSignature,MemberDocuments,PoliceVerification,MemberDepartment,MemberName1,Education1,Address3,District3,SubDistrict3,Thana3,ZipCode3,Country3,Address4,District4,SubDistrict4,Thana4,ZipCode4,Country4,MarritalStatus1,MemberType1) values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", Conn)
            ' MemberDocuments starts empty, and ButtonFileUpload later appends each uploaded name
            ' with its ; terminator.
            For Each Value As Object In New Object() {MemberID, TextBoxMemberName.Text, ComboBoxStatus.SelectedValue, ComboBoxStatusFor.Text, DateTimePickerStatusDate.Value, TextBoxRemarks.Text, TextBoxEmail.Text, TextBoxAddress1.Text, TextBoxAddress2.Text, ComboBoxDistrict.Text, ComboBoxSubDistrict.Text, ComboBoxThana.Text, TextBoxZipCode.Text, ComboBoxCountry.Text, ComboBoxDistrict1.Text, ComboBoxSubDistrict1.Text, ComboBoxThana1.Text, TextBoxZipCode1.Text, ComboBoxCountry1.Text, TextBoxAccountNo.Text, TextBoxAccountDetails.Text, ComboBoxPaymentType.Text, DateTimePickerJoiningDate.Value, DateTimePickerDateofBirth.Value, TextBoxPhone.Text, TextBoxFax.Text, TextBoxMobile.Text, ComboBoxMarritalStatus.Text, ComboBoxEducation.Text, ComboBoxMemberType.Text, ConvertImagetoBytes(PictureBoxMember.Image), ConvertImagetoBytes(PictureBoxSignature.Image), "", CheckBoxPoliceVarification.Checked, String.Join(",", Departments),
                    TextBoxMemberName1.Text, ComboBoxEducation1.Text, TextBoxAddress3.Text, ComboBoxDistrict3.Text, ComboBoxSubDistrict3.Text, ComboBoxThana3.Text, TextBoxZipCode3.Text, ComboBoxCountry3.Text, TextBoxAddress4.Text, ComboBoxDistrict4.Text, ComboBoxSubDistrict4.Text, ComboBoxThana4.Text, TextBoxZipCode4.Text, ComboBoxCountry4.Text, ComboBoxMarritalStatus1.Text, ComboBoxMemberType1.Text}
                cmd.Parameters.AddWithValue("@Value", Value)
            Next
            cmd.ExecuteNonQuery()
            Conn.Close()
            ' With the saved ID in the combo box, the picture, document and update buttons can
            ' work on the new row straight away.
            ComboBoxMemberID.Text = MemberID
            MessageBox.Show("Saved", belnelor)
        Catch ex As Exception
            Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ButtonClear_Click(sender As Object, e As EventArgs) Handles ButtonClear.Click
        ClearFields()
    End Sub
    ''' <summary>
    ''' Only the ID and the two name boxes are reset. Every other field keeps its value.
    ''' </summary>
    Private Sub ClearFields()
        ComboBoxMemberID.Text = ""
        TextBoxMemberName.Text = ""
        TextBoxMemberName1.Text = ""
    End Sub
End Class
