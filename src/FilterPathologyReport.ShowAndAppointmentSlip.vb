' Prints or previews documents for a selected track, choosing the branch from the form's caption.
' "Appointment Slip" goes to PrintAppointmentSlip, "Money Receipt" goes to
' PMS_AppointmentSinglePage.PrintMoneyReceipt, and any other caption goes to a pathology report
' preview. PrintAppointmentSlip refills the shared data set table "Registration" through the
' shared command and adapter. It then binds that table to a Crystal report shown in a new MDI
' child.
Imports Microsoft
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class FilterPathologyReport
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShow.Click
        Try
            ' End stops the whole application at once, so no branch below runs when
            ' PathologyUndone returns True.
            If PathologyUndone() = True Then End
            If Me.Text = "Appointment Slip" Then
                ' Only the first eight characters of the combo text are used as the track number,
                ' and shorter text is passed whole.
                PrintAppointmentSlip(Mid(ComboBoxTrackNumber.Text, 1, 8))
                Exit Sub
            ElseIf Me.Text = "Money Receipt" Then

                ' With the edited box ticked, the receipt is printed twice from the edited-track
                ' combo: first with 1 and a "before edit" caption, then with 0 and "after edit".
                If CheckBoxEditedMoneyReceipt.Checked = True Then
                    PMS_AppointmentSinglePage.PrintMoneyReceipt(Me, Mid(ComboBoxTrackNumberEdited.Text, 1, 8), 1, "Money Recipt - Before Edit", True, "", False, Me.CheckBoxPad.Checked, Me.CheckBoxHideReferby.Checked, False, True, True, 0)
                    PMS_AppointmentSinglePage.PrintMoneyReceipt(Me, Mid(ComboBoxTrackNumberEdited.Text, 1, 8), 0, "Money Recipt - After Edit", True, "", False, Me.CheckBoxPad.Checked, Me.CheckBoxHideReferby.Checked, False, True, True, 0)
                Else
                    PMS_AppointmentSinglePage.PrintMoneyReceipt(Me, Mid(ComboBoxTrackNumber.Text, 1, 8), 0, "Money Recipt", True, "", False, Me.CheckBoxPad.Checked, Me.CheckBoxHideReferby.Checked, False, True, True, 0)
                End If

                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            ' The empty check guards only the pathology path; the two branches above pass whatever
            ' the combo holds.
            If ComboBoxTrackNumber.Text.Trim = "" Then
                Me.Cursor = Cursors.Default
                MessageBox.Show("Please select the track number.")
                ComboBoxTrackNumber.Focus()
                Exit Sub
            End If

            ' Report combo text is split on '#'. The part before it is looked up in TestReports
            ' for its Code, and the trimmed part after it is passed as well. Text without '#'
            ' makes index 1 throw, which the Catch shows as a message.
            Dim ReportNameAndId = ComboBoxReportName.Text.Split("#")

            Dim ReportName As String = ReportNameAndId(0)


            PrintPreviewPathologyReport(Mid(ComboBoxTrackNumber.Text, 1, 8), GetSingleData("TestReports", "Code", "select Code from TestReports Where Name='" & ReportName.Replace("'", "''") & "'"), ComboBoxReportName.Text.Split("#")(1).Trim, Me.CheckBoxPad.Checked)

        Catch ex As Exception
            Conn.Close()
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Shows the appointment slip of a track with its track number and patient ID barcodes.
    ''' </summary>
    Private Sub PrintAppointmentSlip(ByVal TrackNumber As String)
        Me.Cursor = Cursors.WaitCursor
        Try
            SqlText = "exec spPatientRegistrationAppointmentSlip ?"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@TrackNumber", TrackNumber)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            ' Fill appends into an existing table, so clearing it first keeps rows from an earlier
            ' track out of the slip.
            If ds.Tables("Registration") IsNot Nothing Then ds.Tables("Registration").Clear()
            da.Fill(ds, "Registration")
            If ds.Tables("Registration").Rows.Count < 1 Then
                Me.Cursor = Cursors.Default
                MessageBox.Show("No record found", belnelor)
                Exit Sub
            End If
            DrawBarCode(TrackNumber, PictureBoxTrackNumberBarcode, 1, 18)
            DrawBarCode(ds.Tables("Registration").Rows(0)("PatientID") & "", PictureBoxPatientID, 1, 18)
            ' Both barcode images come from the first row but are copied as bytes into every row,
            ' so each row carries the same pair.
            For Each Row As DataRow In ds.Tables("Registration").Rows
                Row("TrackNumberBarCode") = ConvertImagetoBytes(PictureBoxTrackNumberBarcode.Image)
                Row("PatientIDBarCode") = ConvertImagetoBytes(PictureBoxPatientID.Image)
            Next
            Dim rptH As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rptH.Load(ResourcePath & "\Reports\CrystalReportPMSAppointmentSlipSingle.rpt")
            rptH.SetDataSource(ds.Tables("Registration"))
            rptH.SetParameterValue("Pad", CheckBoxPad.Checked)
            rptH.SetParameterValue("UserName", UserName)
            Dim frmR As New Report
            frmR.CrystalReportViewer1.ReportSource = rptH
            frmR.WindowState = FormWindowState.Maximized
            frmR.MdiParent = Me.MdiParent
            frmR.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
        Me.Cursor = Cursors.Default
    End Sub
End Class
