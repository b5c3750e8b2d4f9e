' Lets the user edit and print stored rich-text form templates, kept as RTF in columns of the
' AlnoLiaForms table. The window caption picks which of three combo boxes is shown, and so which
' set of templates (patient, airline or scm) the load, save and print paths use. Choosing an entry
' loads that column's RTF into RichTextBoxForms, and Save writes the editor's RTF back to the same
' column. Printing copies the editor into the separate eRtbReport control, then BeginPrint and
' PrintPage share checkPrint to page through that copy.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Drawing.Printing
Imports AlnoLia.ExtendedRichTextBox

Public Class FormForms
    ''' <summary>
    ''' Index of the next character of eRtbReport to print: BeginPrint resets it to 0 and PrintPage
    ''' advances it, so one print job spans several PrintPage calls.
    ''' </summary>
    Private checkPrint As Integer
    ''' <summary>
    ''' Print-only copy of the form, rebuilt before each print. Placeholder stripping and header and
    ''' footer insertion happen here, so the editor's content stays unchanged.
    ''' </summary>
    Private eRtbReport As New RichTextBoxPrintCtrl

    ''' <summary>
    ''' Maps the exact display text to the column holding that template and reads the first row's
    ''' value. Any text not listed, such as an empty selection, clears the editor instead.
    ''' </summary>
    Private Sub ComboBoxFormType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxFormType.SelectedIndexChanged

        If ComboBoxFormType.Text = "Patient Admission Form" Then
            RichTextBoxForms.Rtf = GetSingleData("AlnoLiaForms", "PatientAdmissionForm", "select top 1 PatientAdmissionForm from AlnoLiaForms")
        ElseIf ComboBoxFormType.Text = "Patient Release Form" Then
            RichTextBoxForms.Rtf = GetSingleData("AlnoLiaForms", "PatientReleaseForm", "select top 1 PatientReleaseForm from AlnoLiaForms")
        ElseIf ComboBoxFormType.Text = "Patient Death Record" Then
            RichTextBoxForms.Rtf = GetSingleData("AlnoLiaForms", "PatientDeathRecord", "select top 1 PatientDeathRecord from AlnoLiaForms")
        ElseIf ComboBoxFormType.Text = "Patient Print Document Form" Then
            RichTextBoxForms.Rtf = GetSingleData("AlnoLiaForms", "PatientPrintDocumentForm", "select top 1 PatientPrintDocumentForm from AlnoLiaForms")
        ElseIf ComboBoxFormType.Text = "Patient Operation Agreement Form" Then
            RichTextBoxForms.Rtf = GetSingleData("AlnoLiaForms", "PatientOperationAgreementForm", "select top 1 PatientOperationAgreementForm from AlnoLiaForms")
        ElseIf ComboBoxFormType.Text = "Patient Operation Form" Then
            RichTextBoxForms.Rtf = GetSingleData("AlnoLiaForms", "PatientOperationForm", "select top 1 PatientOperationForm from AlnoLiaForms")
        ElseIf ComboBoxFormType.Text = "Patient Pre-Prescription Form" Then
            RichTextBoxForms.Rtf = GetSingleData("AlnoLiaForms", "PatientPrePrescriptionForm", "select top 1 PatientPrePrescriptionForm from AlnoLiaForms")
        ElseIf ComboBoxFormType.Text = "Patient Accounts Clearance" Then
            RichTextBoxForms.Rtf = GetSingleData("AlnoLiaForms", "PatientAccountsClearance", "select top 1 PatientAccountsClearance from AlnoLiaForms")
        ElseIf ComboBoxFormType.Text = "Birth Certificate" Then
            RichTextBoxForms.Rtf = GetSingleData("AlnoLiaForms", "BirthCertificate", "select top 1 BirthCertificate from AlnoLiaForms")
        ElseIf ComboBoxFormType.Text = "Patient IPD Pre-Operative Order" Then
            RichTextBoxForms.Rtf = GetSingleData("AlnoLiaForms", "PatientIPDPreOperativeOrder", "select top 1 PatientIPDPreOperativeOrder from AlnoLiaForms")
        ElseIf ComboBoxFormType.Text = "Patient Evening Registration Form" Then
            RichTextBoxForms.Rtf = GetSingleData("AlnoLiaForms", "PatientEveningRegistrationForm", "select top 1 PatientEveningRegistrationForm from AlnoLiaForms")
        ElseIf ComboBoxFormType.Text = "Doctor Pad" Then
            RichTextBoxForms.Rtf = GetSingleData("AlnoLiaForms", "DoctorPad", "select top 1 DoctorPad from AlnoLiaForms")
        ElseIf ComboBoxFormType.Text = "Patient IPD Clinical History Form" Then
            ' The display name and the column name differ here: "Patient IPD Clinical History
            ' Form" is stored in PatientClinicalHistoryForm.
            RichTextBoxForms.Rtf = GetSingleData("AlnoLiaForms", "PatientClinicalHistoryForm", "select top 1 PatientClinicalHistoryForm from AlnoLiaForms")
        Else
            RichTextBoxForms.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Chooses the column to update from the caption and the visible combo box, using the same
    ''' display-name-to-column mapping as the load handlers. An unknown selection returns before any
    ''' command is built, so nothing is written.
    ''' </summary>
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        If Me.Text = "Airline Forms" Then
            If ComboBoxFormTypeAirline.Text = "Airline Print Document Form" Then
                ' The airline entry is stored in the AirlineMailParcelForm column, the same column
                ' its load handler reads.
                SqlText = "update AlnoLiaForms set AirlineMailParcelForm=?"
            Else
                Exit Sub
            End If
        ElseIf Me.Text = "scm Forms" Then
            If ComboBoxFormSCM.Text = "Item Label Form" Then
                SqlText = "update AlnoLiaForms set scmItemForm=?"
            Else
                Exit Sub
            End If
        Else
            If ComboBoxFormType.Text = "Patient Admission Form" Then
                SqlText = "update AlnoLiaForms set PatientAdmissionForm=?"
            ElseIf ComboBoxFormType.Text = "Patient Release Form" Then
                SqlText = "update AlnoLiaForms set PatientReleaseForm=?"
            ElseIf ComboBoxFormType.Text = "Patient Death Record" Then
                SqlText = "update AlnoLiaForms set PatientDeathRecord=?"
            ElseIf ComboBoxFormType.Text = "Patient Print Document Form" Then
                SqlText = "update AlnoLiaForms set PatientPrintDocumentForm=?"
            ElseIf ComboBoxFormType.Text = "Patient Operation Agreement Form" Then
                SqlText = "update AlnoLiaForms set PatientOperationAgreementForm=?"
            ElseIf ComboBoxFormType.Text = "Patient Operation Form" Then
                SqlText = "update AlnoLiaForms set PatientOperationForm=?"
            ElseIf ComboBoxFormType.Text = "Patient Pre-Prescription Form" Then
                SqlText = "update AlnoLiaForms set PatientPrePrescriptionForm=?"
            ElseIf ComboBoxFormType.Text = "Patient Accounts Clearance" Then
                SqlText = "update AlnoLiaForms set PatientAccountsClearance=?"
            ElseIf ComboBoxFormType.Text = "Birth Certificate" Then
                SqlText = "update AlnoLiaForms set BirthCertificate=?"
            ElseIf ComboBoxFormType.Text = "Patient IPD Pre-Operative Order" Then
                SqlText = "update AlnoLiaForms set PatientIPDPreOperativeOrder=?"
            ElseIf ComboBoxFormType.Text = "Patient Evening Registration Form" Then
                SqlText = "update AlnoLiaForms set PatientEveningRegistrationForm=?"
            ElseIf ComboBoxFormType.Text = "Doctor Pad" Then
                SqlText = "update AlnoLiaForms set DoctorPad=?"
            ElseIf ComboBoxFormType.Text = "Patient IPD Clinical History Form" Then
                SqlText = "update AlnoLiaForms set PatientClinicalHistoryForm=?"
            Else
                Exit Sub
            End If
        End If


        ' The update has no WHERE clause, so the column is set on every row of AlnoLiaForms, while
        ' the load handlers read only the top row.
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        cmd.CommandType = CommandType.Text
        cmd.CommandText = SqlText
        ' OleDb binds parameters by position, not by name, so this single value fills the single ?
        ' in SqlText.
        cmd.Parameters.AddWithValue("?", RichTextBoxForms.Rtf)

        Conn.Open()
        ' On failure the connection is closed before returning, so a later save can call Conn.Open
        ' again. The success message appears only when no exception was raised.
        Try
            cmdresults = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()

        MessageBox.Show("Form Saved.", "Contoso Systems")
    End Sub

    ''' <summary>
    ''' The caption must be set before the form loads, and the match is exact. "Airline Forms" and
    ''' "scm Forms" pick their own combo boxes, and any other caption falls back to the patient form
    ''' list.
    ''' </summary>
    Private Sub FormForms_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ComboBoxFormType.Visible = False
        ComboBoxFormSCM.Visible = False
        ComboBoxFormTypeAirline.Visible = False
        If Me.Text = "Airline Forms" Then
            ComboBoxFormTypeAirline.Visible = True
        ElseIf Me.Text = "scm Forms" Then
            ComboBoxFormSCM.Visible = True
        Else
            ComboBoxFormType.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Dispatches on the same caption values as Load, so the print path matches the visible combo
    ''' box.
    ''' </summary>
    Private Sub ButtonPrint_Click(sender As Object, e As EventArgs) Handles ButtonPrint.Click
        If Me.Text = "Airline Forms" Then
            PrintFormAirline()
        ElseIf Me.Text = "scm Forms" Then
            PrintFormSCM()
        Else
            PrintForm()
        End If

    End Sub

    ''' <summary>
    ''' Copies the editor's RTF as-is, with no header, footer or placeholder stripping, and prints
    ''' with zero margins only if the user confirms the print dialog.
    ''' </summary>
    Private Sub PrintFormSCM()

        eRtbReport.Text = ""
        eRtbReport.Rtf = RichTextBoxForms.Rtf

        eRtbReport.Select(eRtbReport.TextLength, 0)

        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim mg As New Margins(0, 0, 0, 0)
            PrintDocument1.DefaultPageSettings.Margins = mg
            PrintDocument1.Print()
        End If
    End Sub
    ''' <summary>
    ''' Same steps as PrintFormSCM: a plain RTF copy, a confirmed dialog, then zero margins.
    ''' </summary>
    Private Sub PrintFormAirline()

        eRtbReport.Text = ""
        eRtbReport.Rtf = RichTextBoxForms.Rtf

        eRtbReport.Select(eRtbReport.TextLength, 0)

        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim mg As New Margins(0, 0, 0, 0)
            PrintDocument1.DefaultPageSettings.Margins = mg
            PrintDocument1.Print()
        End If
    End Sub

    ''' <summary>
    ''' Builds the patient printout in eRtbReport: optional header, then the form body, then removal
    ''' of the field placeholders, then the footer.
    ''' </summary>
    Public Sub PrintForm()

        eRtbReport.Text = ""
        ' For these two forms the header RTF is loaded first. The caret is then moved to its end,
        ' and the whole form's RTF is inserted there through SelectedRtf, so the body follows the
        ' header.
        If ComboBoxFormType.Text = "Patient Pre-Prescription Form" Or ComboBoxFormType.Text = "Doctor Pad" Then
            eRtbReport.Rtf = RichTextBoxFormHeader.Rtf
            eRtbReport.SelectionStart = eRtbReport.Text.Length()
            eRtbReport.SelectionLength = 0
            RichTextBoxForms.SelectAll()
            eRtbReport.SelectedRtf = RichTextBoxForms.SelectedRtf
        Else
            eRtbReport.Rtf = RichTextBoxForms.Rtf
        End If
        ' Each marker in angle brackets is removed from the raw RTF string, so the template prints
        ' with its fields blank. Each assignment re-parses the RTF, and a marker split by
        ' formatting codes in the RTF would not match.
        eRtbReport.Rtf = eRtbReport.Rtf.Replace("<TrackNumber>", "")
        eRtbReport.Rtf = eRtbReport.Rtf.Replace("<AccommodationFrom>", "")
        eRtbReport.Rtf = eRtbReport.Rtf.Replace("<AccommodationTo>", "")
        eRtbReport.Rtf = eRtbReport.Rtf.Replace("<ReferredBy>", "")
        eRtbReport.Rtf = eRtbReport.Rtf.Replace("<AccommodationNumber>", "")
        eRtbReport.Rtf = eRtbReport.Rtf.Replace("<AccommodationFloor>", "")
        eRtbReport.Rtf = eRtbReport.Rtf.Replace("<AccommodationType>", "")
        eRtbReport.Rtf = eRtbReport.Rtf.Replace("<PatientName>", "")
        eRtbReport.Rtf = eRtbReport.Rtf.Replace("<PatientAddressLine1>", "")
        eRtbReport.Rtf = eRtbReport.Rtf.Replace("<PatientAddressLine2>", "")
        eRtbReport.Rtf = eRtbReport.Rtf.Replace("<PatientCity>", "")
        eRtbReport.Rtf = eRtbReport.Rtf.Replace("<PatientSubDistrict>", "")
        eRtbReport.Rtf = eRtbReport.Rtf.Replace("<PatientZipCode>", "")
        eRtbReport.Rtf = eRtbReport.Rtf.Replace("<PatientCountry>", "")
        eRtbReport.Rtf = eRtbReport.Rtf.Replace("<PatientPhone1>", "")
        eRtbReport.Rtf = eRtbReport.Rtf.Replace("<PatientPhone2>", "")
        eRtbReport.Rtf = eRtbReport.Rtf.Replace("<PatientStatus>", "")
        eRtbReport.Rtf = eRtbReport.Rtf.Replace("<PatientSex>", "")
        eRtbReport.Rtf = eRtbReport.Rtf.Replace("<PatientBirthDate>", "")
        eRtbReport.Rtf = eRtbReport.Rtf.Replace("<PatientAge>", "")
        eRtbReport.Rtf = eRtbReport.Rtf.Replace("<PatientOccupation>", "")
        eRtbReport.Rtf = eRtbReport.Rtf.Replace("<PatientOtherAddress>", "")
        eRtbReport.Rtf = eRtbReport.Rtf.Replace("<PatientEducation>", "")
        eRtbReport.Rtf = eRtbReport.Rtf.Replace("<NID>", "")
        eRtbReport.Rtf = eRtbReport.Rtf.Replace("<PatientReligion>", "")


        ' The selection is placed past the end of the body text, and the footer's full RTF is
        ' inserted through SelectedRtf, so it follows the body.
        eRtbReport.SelectionStart = eRtbReport.Text.Length() + 20
        eRtbReport.SelectionLength = 1
        RichTextBoxFormFooter.SelectAll()
        eRtbReport.SelectedRtf = RichTextBoxFormFooter.SelectedRtf

        ' Unlike the airline and scm paths, this path prints at once to PrintDocument1's current
        ' printer settings, without showing PrintDialog1.
        PrintDialog1.Document = PrintDocument1
        Try

            PrintDialog1.Document = PrintDocument1

            PrintDocument1.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(0, 0, 0, 0)
            ' With zero margins and OriginAtMargins set, the drawing origin is the page corner.
            PrintDocument1.OriginAtMargins = True
            PrintDocument1.Print()
        Catch ex As Exception
            ' Any print failure closes Conn, restores the cursor and shows the message, rather
            ' than letting the exception escape the button handler.
            Conn.Close()
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the position at the start of each print job, so a second print starts from the first
    ''' character again.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(sender As Object, e As Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        checkPrint = 0
    End Sub

    ''' <summary>
    ''' eRtbReport.Print is given the current start and the text length. Its return value becomes
    ''' the next page's start. For example, with 5000 characters, a first call returning 2100 asks
    ''' for another page, which starts at 2100. Paging stops once the returned index reaches 5000.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        checkPrint = eRtbReport.Print(checkPrint, eRtbReport.TextLength, e)

        If checkPrint < eRtbReport.TextLength Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If

    End Sub

    ''' <summary>
    ''' Only one airline template exists; any other text clears the editor.
    ''' </summary>
    Private Sub ComboBoxFormTypeAirline_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxFormTypeAirline.SelectedIndexChanged

        If ComboBoxFormTypeAirline.Text = "Airline Print Document Form" Then
            RichTextBoxForms.Rtf = GetSingleData("AlnoLiaForms", "AirlineMailParcelForm", "select top 1 AirlineMailParcelForm from AlnoLiaForms")
        Else
            RichTextBoxForms.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Only one scm template exists, stored in scmItemForm; any other text clears the editor.
    ''' </summary>
    Private Sub ComboBoxFormSCM_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxFormSCM.SelectedIndexChanged

        If ComboBoxFormSCM.Text = "Item Label Form" Then
            RichTextBoxForms.Rtf = GetSingleData("AlnoLiaForms", "scmItemForm", "select top 1 scmItemForm from AlnoLiaForms")
        Else
            RichTextBoxForms.Text = ""
        End If
    End Sub


End Class
