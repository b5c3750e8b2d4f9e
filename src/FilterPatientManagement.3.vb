Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class FilterPatientManagement
    Inherits System.Windows.Forms.Form

    Private Sub TimerEmailSend_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerEmailSend.Tick
        LabelTime.Text = "Current Time: " & Now.ToShortTimeString & " Next Email Time: " & DateTimePickerEmailSendingTime.Text
        ' Only hour and minute are compared and the date is ignored, so the report goes out daily
        ' while the timer runs, and every tick inside the chosen minute sends again.
        If Now.ToShortTimeString = DateTimePickerEmailSendingTime.Value.ToShortTimeString Then Call Send_PMS_Report_EMail()
    End Sub

    Private Sub CheckBoxAutoSend_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxAutoSend.CheckedChanged
        ' Returns before the timer or layout changes, so without the e-mail add-on the timer never
        ' starts.
        If EMailModule = False Then
            MessageBox.Show("You have to purchase mail server and domain space from Example Software Ltd.", "Example Software Ltd.")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        LabelSendingTime.Visible = CheckBoxAutoSend.Checked
        LabelTime.Visible = CheckBoxAutoSend.Checked
        DateTimePickerEmailSendingTime.Visible = CheckBoxAutoSend.Checked
        TimerEmailSend.Enabled = CheckBoxAutoSend.Checked

        GroupBox1.Visible = Not CheckBoxAutoSend.Checked
        DataGridView1.Visible = Not CheckBoxAutoSend.Checked

        ' formHeight is captured in Shown; unchecking restores the height the form had when first
        ' shown.
        Me.Height = IIf(CheckBoxAutoSend.Checked, 300, formHeight)

        ' Also runs on unchecking, so each toggle resets the sending time to five minutes from
        ' now.
        DateTimePickerEmailSendingTime.Value = Now.AddMinutes(5)
        LabelTime.Text = "Current Time: " & Now.ToShortTimeString & " Next Email Time: " & DateTimePickerEmailSendingTime.Text
    End Sub

    Private Sub FilterPatientManagement_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ds.Tables.Clear()
    End Sub

    Private Sub FilterPatientManagement_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        formHeight = Me.Height
    End Sub

    Private Sub DateTimePickerEmailSendingTime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePickerEmailSendingTime.ValueChanged
        LabelTime.Text = "Current Time: " & Now.ToShortTimeString & " Next Email Time: " & DateTimePickerEmailSendingTime.Text
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick


    End Sub
End Class
