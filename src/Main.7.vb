Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Private Sub EditEveninToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EditEveninToolStripMenuItem.Click
        FormOpening = True
        Dim pms_aev As New PMS_AppointmentEveningVoid
        pms_aev.MdiParent = Me
        pms_aev.Show()
    End Sub

    Private Sub ReportStatusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MenuItemTestReportStatus.Click
        FormOpening = True
        Dim pms_TestReportStatus As New PMS_TestReportStatus

        pms_TestReportStatus.Text = "Report Status"

        pms_TestReportStatus.MdiParent = Me
        pms_TestReportStatus.Show()
    End Sub
    Sub CheckUserAccess()
        ' Any failure, such as a lost connection or a failed query, is swallowed, so the user
        ' stays signed in.
        Try

            ' A null entry status is read as 1, so only an explicit 0 bars the user. A user with
            ' no DBUSERS row gets no rows back, and the program keeps running.
            SqlText = "select top 1 coalesce(USER_SYSTEM_ENTRY_STATUS,1) as USER_SYSTEM_ENTRY_STATUS from DBUSERS Where [USER_NAME]=?"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            ' OleDb binds parameters by position, not by name, so this single value fills the one
            ' placeholder.
            cmd.Parameters.AddWithValue("?", UserName)

            da.SelectCommand = cmd
            ' Fill appends to an existing table, so the old rows are cleared first. Otherwise
            ' Rows(0) could hold a stale status.
            If (Not ds.Tables("DBUserSettingEntryStatus") Is Nothing) Then
                ds.Tables.Item("DBUserSettingEntryStatus").Clear()
            End If
            da.Fill(ds, "DBUserSettingEntryStatus")
            If ds.Tables("DBUserSettingEntryStatus").Rows.Count > 0 Then
                ' End stops the process at once, without raising any form closing events.
                If ds.Tables("DBUserSettingEntryStatus").Rows(0)("USER_SYSTEM_ENTRY_STATUS") = 0 Then
                    End
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TimerUserCheck_Tick(sender As Object, e As EventArgs) Handles TimerUserCheck.Tick
        CheckUserAccess()
    End Sub


    Private Sub MenuItemReportDeliveryOnApproval_Click(sender As Object, e As EventArgs) Handles MenuItemTestReportDeliveryOnApproval.Click
        FormOpening = True
        Dim pms_ReportDeliveryOnApproval As New PMS_ReportDeliveryOnApproval

        pms_ReportDeliveryOnApproval.Text = "Report Delivery On Approval"

        pms_ReportDeliveryOnApproval.MdiParent = Me
        pms_ReportDeliveryOnApproval.Show()
    End Sub

    Private Sub PMSTemporarySuspendTrackMenuItem_Click(sender As Object, e As EventArgs) Handles PMSTemporarySuspendTrackMenuItem.Click
        FormOpening = True

        Dim pms_TemporarySuspendedTracks As New PMS_TemporarySuspendedTracks


        pms_TemporarySuspendedTracks.MdiParent = Me

        pms_TemporarySuspendedTracks.Show()
    End Sub



    Private Sub TreeView1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TreeView1.AfterSelect

    End Sub

    Private Sub PatientQueueTokenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MenuPatientQueueManagement.Click
        FormOpening = True
        Dim pms_PatientQueueToken As New PatientQueueToken

        pms_PatientQueueToken.MdiParent = Me

        pms_PatientQueueToken.Show()

    End Sub


    Private Sub MenuItemTestReportGenerationAuto3_Click(sender As Object, e As EventArgs) Handles MenuItemTestReportGenerationAuto3.Click
        FormOpening = True
        Dim pms_tr As New PMS_TestReportGenerate3
        pms_tr.Text = "Test Report Generator (Format 3)"
        pms_tr.MdiParent = Me
        pms_tr.Show()
    End Sub

    Private Sub ThyroidToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ThyroidToolStripMenuItem.Click
        FormOpening = True
        Dim pms_TR As New PatientThyroidRecord

        pms_TR.MdiParent = Me

        pms_TR.Show()
    End Sub


    Private Sub MenueItemPatientServiceQueueStatus_Click(sender As Object, e As EventArgs) Handles MenueItemPatientServiceQueueStatus.Click
        FormOpening = True
        Dim PSQStatus As New PatientServiceQueueStatus

        PSQStatus.MDIForm = Me

        ' Main is hidden rather than closed, so it stays alive and its access timer keeps running.
        Me.Hide()
        PSQStatus.Show()
    End Sub

End Class
