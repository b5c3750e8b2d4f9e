Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' Fills a print box from a template saved on the Forms screen (table AlnoLiaForms). Each
''' &lt;Column&gt; placeholder in the template is replaced by that column of the record; dates print as
''' dd/MM/yyyy. The screen itself prints the patient document of a track number.
''' </summary>
Public Class FormPrintDocument
    ''' <summary>
    ''' Holds the value RichTextBoxDocument.Print returns; it is passed as the next start and
    ''' compared with TextLength to decide whether another page follows.
    ''' </summary>
    Dim checkPrint As Integer

    ''' <summary>
    ''' Each entry point names the AlnoLiaForms column that holds its template and gives a
    ''' one-parameter query for the record.
    ''' </summary>
    Public Sub PatientDemographyAndRegistrationForm(ByVal rtb As RichTextBox, ByVal TrackNumber As String)
        FillDocument(rtb, "PatientPrintDocumentForm", "select * from Registration r inner join Patient p on r.PatientID=p.PatientId Where r.TrackNumber=?", TrackNumber)
    End Sub

    Public Sub ScmItemLabelForm(ByVal rtb As RichTextBox, ByVal ItemCode As String)
        FillDocument(rtb, "scmItemForm", "select * from scm_Items Where ItemCode=?", ItemCode)
    End Sub

    Public Sub AirlineMailParcel(ByVal rtb As RichTextBox, ByVal ParcelID As String)
        FillDocument(rtb, "AirlineMailParcelForm", "select * from Airline_Mail_Parcel Where ParcelID=?", ParcelID)
    End Sub

    ''' <summary>
    ''' Loads the template, fetches the record and replaces placeholders in the RTF markup. With no
    ''' template the box stays empty. With no record it shows the template with its placeholders
    ''' unfilled. Any error ends in a message.
    ''' </summary>
    Private Sub FillDocument(ByVal rtb As RichTextBox, ByVal FormColumn As String, ByVal Query As String, ByVal ID As String)
        Try
            rtb.Text = ""
            ' Only the first row of AlnoLiaForms is read, so each kind of document has one
            ' template.
            Dim Template As String = GetSingleData("AlnoLiaForms", FormColumn, "select top 1 " & FormColumn & " from AlnoLiaForms")
            If Template = "" Then
                MessageBox.Show("Set the form first.", belnelor)
                Exit Sub
            End If
            rtb.Rtf = Template

            cmd = New OleDbCommand(Query, Conn)
            cmd.Parameters.AddWithValue("@ID", ID)
            da.SelectCommand = cmd
            ' A new table is built each time so its columns match this query. The Registration and
            ' Patient join brings in the columns of both tables.
            If ds.Tables("PrintDocument") IsNot Nothing Then ds.Tables.Remove("PrintDocument")
            da.Fill(ds, "PrintDocument")
            If ds.Tables("PrintDocument").Rows.Count < 1 Then
                MessageBox.Show("No record found", belnelor)
                Exit Sub
            End If

            ' Only the first matching row is used.
            Dim Record As DataRow = ds.Tables("PrintDocument").Rows(0)
            Dim Rtf As String = rtb.Rtf
            For Each Col As DataColumn In ds.Tables("PrintDocument").Columns
                ' Matching is exact and case-sensitive on the raw RTF text, so a placeholder split
                ' by formatting codes, or one with no matching column, stays as typed. For
                ' example, <PatientId> becomes that row's PatientId value.
                If Rtf.Contains("<" & Col.ColumnName & ">") Then
                    Dim Value As Object = Record(Col)
                    ' A null value prints as empty text.
                    Rtf = Rtf.Replace("<" & Col.ColumnName & ">", If(TypeOf Value Is Date, CDate(Value).ToString("dd/MM/yyyy"), Value.ToString))
                End If
            Next
            rtb.Rtf = Rtf
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        PatientDemographyAndRegistrationForm(RichTextBoxDocument, TextBoxTrackNumber.Text)
    End Sub

    Private Sub ButtonPrint_Click(sender As Object, e As EventArgs) Handles ButtonPrint.Click
        ' If the box is empty, the document is loaded first; if it is still empty, no preview
        ' opens.
        If RichTextBoxDocument.TextLength = 0 Then PatientDemographyAndRegistrationForm(RichTextBoxDocument, TextBoxTrackNumber.Text)
        If RichTextBoxDocument.TextLength = 0 Then Exit Sub
        Dim Preview As New PrintPreviewDialog
        Preview.Document = PrintDocument1
        Preview.WindowState = FormWindowState.Maximized
        Preview.ShowDialog()
    End Sub

    Private Sub PrintDocument1_BeginPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        checkPrint = 0
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Each page starts where the last one stopped, and another page is requested until that
        ' position reaches the end of the text.
        checkPrint = RichTextBoxDocument.Print(checkPrint, RichTextBoxDocument.TextLength, e)
        e.HasMorePages = checkPrint < RichTextBoxDocument.TextLength
    End Sub
End Class
