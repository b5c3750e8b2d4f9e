Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class Customer
    Inherits System.Windows.Forms.Form

    ''' <summary>Empties the entry boxes so the next save takes a new code.</summary>
    Private Sub ButtonNewCustomer_Click(sender As Object, e As EventArgs) Handles ButtonNewCustomer.Click
        ' Controls.Find searches nested containers, so boxes inside group boxes or tabs are
        ' cleared too. Find(...)(0) throws if a name is not on the form, so renaming a box means
        ' updating this list. Blanking the amount boxes fires their TextChanged handlers, which
        ' recompute the totals from Val("") = 0.
        For Each name As String In {"txtCompanyName", "txtCompanyTitle", "TextBoxShortName", "txtAddress", "TextBoxAddress2", "txtCity", "txtZipCode", "txtTelephone", "txtFax", "txtMobile", "txtEmail", "txtWeb", "TextBoxNID", "TextBoxPassport", "TextBoxCompany", "TextBoxDesignation", "TextBoxAddressUnion", "TextBoxAddressSubDistrict", "TextBoxDivision", "TextBoxContactPerson", "TextBoxContactPersonAddress", "TextBoxTermsAndConditions", "TextBoxTradeTerms", "TextBoxGeneralLimit", "TextBoxInitialAmount", "TextBoxOpeningAmount",
                                  "TextBoxBank1Name", "TextBoxBank1Branch", "TextBoxBank1GuranteeAmount", "TextBoxBank2Name", "TextBoxBank2Branch", "TextBoxBank2GuranteeAmount", "TextBoxBank3Name", "TextBoxBank3Branch", "TextBoxBank3GuranteeAmount", "TextBoxBank4Name", "TextBoxBank4Branch", "TextBoxBank4GuranteeAmount",
                                  "TextBoxCredit1Name", "TextBoxCredit1Details", "TextBoxCredit1Amount", "TextBoxCredit2Name", "TextBoxCredit2Details", "TextBoxCredit2Amount", "TextBoxCredit3Name", "TextBoxCredit3Details", "TextBoxCredit3Amount", "TextBoxCredit4Name", "TextBoxCredit4Details", "TextBoxCredit4Amount"}
            Me.Controls.Find(name, True)(0).Text = ""
        Next
        CheckBoxIsDefault.Checked = False
        PictureBoxMember.Image = Nothing
        PictureBoxQR.Image = Nothing
        ' An empty code is what makes the next btnSave insert a new customer. If the box held
        ' text, this change also fires TextBoxCode_TextChanged and reloads every customer.
        TextBoxCode.Text = ""
        txtCompanyName.Focus()
    End Sub

    Private Sub ButtonShowAllCustomer_Click(sender As Object, e As EventArgs) Handles ButtonShowAllCustomer.Click
        TextBoxCode.Text = ""
        ' Setting Text to "" raises TextChanged only when the text actually changes. The direct
        ' call forces the full reload even when the box was already empty, though a non-empty box
        ' is reloaded twice.
        TextBoxCode_TextChanged(sender, e)
    End Sub

    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick, DataGridView1.RowHeaderMouseDoubleClick
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub
        ' The row-header handler receives Nothing as its event args, so it must not read them.
        DataGridView1_RowHeaderMouseClick(sender, Nothing)
    End Sub

    ''' <summary>The selected customer's code is shown as its ID barcode.</summary>
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' Appending "" turns a null or DBNull cell into an empty string before it is drawn.
        DrawBarCode(DataGridView1.CurrentRow.Cells("CUSTOMER_CODE").Value & "", PictureBoxCustomerIDBarcode, 2, 40)
    End Sub

    Private Sub TextBoxCode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxCode.KeyPress
        ' Chr(13) is the Enter key, which moves focus on to the name box.
        If e.KeyChar = Chr(13) Then txtCompanyName.Focus()
    End Sub

    ''' <summary>
    ''' The Save button shows red while it is focused or hovered. The four handlers act
    ''' independently, so moving the mouse away turns it black even while it still has focus.
    ''' </summary>
    Private Sub btnSave_GotFocus(sender As System.Object, e As System.EventArgs) Handles btnSave.GotFocus
        btnSave.ForeColor = Color.Red
    End Sub

    Private Sub btnSave_LostFocus(sender As System.Object, e As System.EventArgs) Handles btnSave.LostFocus
        btnSave.ForeColor = Color.Black
    End Sub

    Private Sub btnSave_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnSave.MouseHover
        btnSave.ForeColor = Color.Red
    End Sub

    Private Sub btnSave_MouseLeave(sender As System.Object, e As System.EventArgs) Handles btnSave.MouseLeave
        btnSave.ForeColor = Color.Black
    End Sub

    ''' <summary>Stores an image (or NULL) in a column of the customer shown; False when there is no customer or it fails.</summary>
    Private Function SaveCustomerImage(ByVal column As String, ByVal img As Image) As Boolean
        ' Without a code there is no row to update.
        If Trim(TextBoxCode.Text) = "" Then
            MessageBox.Show("Select a customer first", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        ' The column name is spliced into the SQL text. The image and the code go in as positional
        ' "?" parameters, in that order.
        cmd = New OleDbCommand("UPDATE CUSTOMER SET " & column & " = ? WHERE CUSTOMER_CODE = ?", Conn)
        ' CObj gives both branches of If the type Object. A Nothing image stores DBNull and so
        ' clears the column.
        cmd.Parameters.Add("@p", OleDbType.LongVarBinary).Value = If(img Is Nothing, CObj(DBNull.Value), ConvertImagetoBytes(img))
        cmd.Parameters.AddWithValue("@Code", Trim(TextBoxCode.Text))
        Conn.Open()
        Try
            ' The result reflects only whether an exception occurred. A code that matches no row
            ' still returns True.
            cmdresults = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' The shared connection is closed on both paths, so later callers can Open it again.
            Conn.Close()
            Return False
        End Try
        Conn.Close()
        Return True
    End Function

    Private Function PickImage() As Image
        ' CheckFileExists makes the dialog reject names of files that are not on disk.
        Using fldlg As New OpenFileDialog With {.CheckFileExists = True, .Filter = "Bitmap Files (*)|*.bmp;*.gif;*.jpg;*.png"}
            ' Returning inside Using still disposes the dialog. Image.FromFile keeps the file
            ' locked while the image is in use.
            If fldlg.ShowDialog() = Windows.Forms.DialogResult.OK Then Return Image.FromFile(fldlg.FileName)
        End Using
        ' Cancel yields Nothing, and every caller treats that as "do nothing".
        Return Nothing
    End Function

    Private Sub ButtonAddUpdatePicture_Click(sender As Object, e As EventArgs) Handles ButtonAddUpdatePicture.Click
        Dim img As Image = PickImage()
        If img Is Nothing Then Exit Sub
        ' The picture is shown before it is saved, so it stays on screen even if the save fails or
        ' no customer is selected.
        PictureBoxMember.Image = img
        SaveCustomerImage("CUSTOMER_IMAGE", img)
    End Sub

    Private Sub ButtonDeleteImage_Click(sender As Object, e As EventArgs) Handles ButtonDeleteImage.Click
        ' The picture is cleared only after the database update succeeds.
        If SaveCustomerImage("CUSTOMER_IMAGE", Nothing) Then PictureBoxMember.Image = Nothing
    End Sub

    ''' <summary>The QR code carries the customer's code, name and mobile.</summary>
    Private Sub ButtonGenerateQR_Click(sender As Object, e As EventArgs) Handles ButtonGenerateQR.Click
        If Trim(TextBoxCode.Text) = "" Then Exit Sub
        Dim writer As New ZXing.BarcodeWriter With {.Format = ZXing.BarcodeFormat.QR_CODE, .Options = New ZXing.Common.EncodingOptions With {.Height = 150, .Width = 150, .Margin = 1}}
        ' The payload is three lines joined by CRLF: code, name, mobile. It is shown only;
        ' ButtonAddQR stores it.
        PictureBoxQR.Image = New Bitmap(writer.Write(TextBoxCode.Text & vbCrLf & txtCompanyName.Text & vbCrLf & txtMobile.Text))
    End Sub

    ''' <summary>Stores the QR shown (generated, or else picked from a file) with the customer.</summary>
    Private Sub ButtonAddQR_Click(sender As Object, e As EventArgs) Handles ButtonAddQR.Click
        ' A file is requested only when no QR is shown, so a QR already generated is saved as it
        ' is.
        If PictureBoxQR.Image Is Nothing Then PictureBoxQR.Image = PickImage()
        ' Nothing is saved if the file dialog was cancelled.
        If PictureBoxQR.Image Is Nothing Then Exit Sub
        If SaveCustomerImage("QR_Image", PictureBoxQR.Image) Then MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None)
    End Sub

    Private Sub ButtonDeleteQR_Click(sender As Object, e As EventArgs) Handles ButtonDeleteQR.Click
        ' The QR is cleared on screen only after the database update succeeds.
        If SaveCustomerImage("QR_Image", Nothing) Then PictureBoxQR.Image = Nothing
    End Sub

    ''' <summary>The customer card: the customer's details, photo, QR code and ID barcode in one report row.</summary>
    Private Sub ButtonCustomerCard_Click(sender As Object, e As EventArgs) Handles ButtonCustomerCard.Click
        If Trim(TextBoxCode.Text) = "" Then Exit Sub
        ' The barcode is redrawn from TextBoxCode so the card matches the code box rather than the
        ' selected grid row.
        DrawBarCode(TextBoxCode.Text, PictureBoxCustomerIDBarcode, 2, 40)
        Dim card As New DataTable("CustomerCard")
        ' Columns added without a type default to String. The three image columns below hold byte
        ' arrays.
        For Each c As String In {"CUSTOMER_CODE", "CUSTOMER_NAME", "CUSTOMER_MOBILE", "CUSTOMER_ADDRESS", "TotalCreditLimit"}
            card.Columns.Add(c)
        Next
        For Each c As String In {"CUSTOMER_IMAGE", "QR_Image", "Barcode"}
            card.Columns.Add(c, GetType(Byte()))
        Next
        ' Row values come from the on-screen boxes in column order, so unsaved edits appear on the
        ' card.
        card.Rows.Add(TextBoxCode.Text, txtCompanyName.Text, txtMobile.Text, txtAddress.Text, TextBoxTotalCreditLimit.Text, ConvertImagetoBytes(PictureBoxMember.Image), ConvertImagetoBytes(PictureBoxQR.Image), ConvertImagetoBytes(PictureBoxCustomerIDBarcode.Image))
        Dim rptDoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' The layout is read from a file under ResourcePath, not from an embedded report class.
        rptDoc.Load(ResourcePath & "\Reports\CrystalReportCustomerCard.rpt")
        rptDoc.SetDataSource(card)
        rptDoc.SetParameterValue("Company", companyTitle)
        Dim frm As New Report
        frm.CrystalReportViewer1.ReportSource = rptDoc
        frm.WindowState = FormWindowState.Maximized
        ' The viewer opens as a child of this form's MDI parent.
        frm.MdiParent = Me.MdiParent
        frm.Show()
    End Sub

    ''' <summary>Keeps the e-mail boxes as the 'Customer Bank Guarantee Expire' settings that LoadEmailSetting reads.</summary>
    Private Sub ButtonEmailSave_Click(sender As Object, e As EventArgs) Handles ButtonEmailSave.Click
        If MessageBox.Show("Do you want to update mail to records?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' The row is found by the fixed EmailFor text that ButtonSendEmail_Click also reads. Only
        ' recipients, subject and body change here; SMTP settings are left untouched.
        cmd = New OleDbCommand("Update [EmailCommunication] set MailTo=?, MailSubject=?, MailBody=? Where EmailFor='Customer Bank Guarantee Expire'", Conn)
        cmd.Parameters.AddWithValue("@MailTo", TextBoxEmailTo.Text)
        cmd.Parameters.AddWithValue("@MailSubject", TextBoxEMailSubject.Text)
        cmd.Parameters.AddWithValue("@MailBody", TextBoxEmailMessage.Text)
        Conn.Open()
        Try
            cmdresults = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        ' Zero affected rows means no settings row exists for this key, because the UPDATE never
        ' creates one.
        MessageBox.Show(If(cmdresults > 0, "Record saved properly.", "Please contact with belnelor for email credential setting."), belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
    End Sub

    ''' <summary>Mails the guarantees near or past expiry (the Credit Limit Expire list) to the addresses in the box.</summary>
    Private Sub ButtonSendEmail_Click(sender As Object, e As EventArgs) Handles ButtonSendEmail.Click
        Try
            ' A null port is read as 587.
            SqlText = "SELECT [NetworkCredentialUserName],[NetworkCredentialPassword],[SMTPHost],[MailFrom],coalesce([SMTPPort],587) as SMTPPort FROM [EmailCommunication] Where EmailFor='Customer Bank Guarantee Expire'"
            da.SelectCommand = New OleDbCommand(SqlText, Conn)
            ' The shared table is cleared before Fill so Rows(0) below is the freshly read
            ' settings row.
            If ds.Tables("EmailCommunicationTable") IsNot Nothing Then ds.Tables("EmailCommunicationTable").Clear()
            da.Fill(ds, "EmailCommunicationTable")
            If ds.Tables("EmailCommunicationTable").Rows.Count < 1 Then
                MessageBox.Show("Please contact with belnelor for email credential setting.")
                Exit Sub
            End If
            Dim Body As String = TextBoxEmailMessage.Text
            Dim List As New DataTable
            ' Only bank 1 is listed. There is no date filter, so every customer with a positive
            ' bank-1 amount appears, soonest expiry first.
            da.SelectCommand = New OleDbCommand("select Customer_Code, Customer_Name, Bank1Name, Bank1GuranteeAmount, Bank1GuaranteeExpireDate from Customer Where Bank1GuranteeAmount>0 order by Bank1GuaranteeExpireDate", Conn)
            da.Fill(List)
            For Each r As DataRow In List.Rows
                ' Each customer adds one line: code, space, name, comma, bank name, colon, amount,
                ' "expires", then the date in dd-MMM-yyyy form.
                Body &= vbCrLf & r(0) & " " & r(1) & ", " & r(2) & ": " & r(3) & " expires " & Format(r(4), "dd-MMM-yyyy")
            Next
            With ds.Tables("EmailCommunicationTable").Rows(0)
                Dim SmtpServer As New Net.Mail.SmtpClient(.Item("SMTPHost").ToString.Trim, CInt(.Item("SMTPPort")))
                ' SSL is always on, whatever host and port are configured.
                SmtpServer.EnableSsl = True
                SmtpServer.Credentials = New Net.NetworkCredential(.Item("NetworkCredentialUserName").ToString, .Item("NetworkCredentialPassword").ToString)
                Dim rex As New RegexUtilities
                ' The box is split on commas and each part is trimmed. Parts that fail validation
                ' are skipped without notice.
                For Each EmailAddress As String In TextBoxEmailTo.Text.Split(",")
                    If rex.IsValidEmail(EmailAddress.Trim) Then
                        ' Each valid address gets its own message, so recipients do not see one
                        ' another.
                        Using Mail As New Net.Mail.MailMessage(.Item("MailFrom").ToString, EmailAddress.Trim, TextBoxEMailSubject.Text, Body)
                            SmtpServer.Send(Mail)
                        End Using
                    End If
                Next
            End With
            ' This confirmation also appears when no address was valid and nothing was sent.
            MessageBox.Show("Mail sent.", belnelor)
        Catch ex As Exception
            ' Any database or SMTP failure ends here. Messages sent before the failure stay sent.
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
End Class
