' Extends the main MDI window with handlers that open child forms, check the signed-in user on
' timers, lock the screen, and set the language and printer names. Each child-form opener sets the
' shared FormOpening flag, creates its form and shows it, mostly as an MDI child of Main. Three
' timer handlers keep checking in the background: one ends the program when the user's entry
' status becomes 0, one ends it when the server time leaves the user's schedule windows, and one
' refreshes the unread message count. Each of these checks swallows its own exceptions, so a
' failing query ends nothing.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Private Sub EditEveninToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EditEveninToolStripMenuItem.Click
        ' As in the other openers, FormOpening is set before the form is created, and setting
        ' MdiParent keeps the form inside Main's window.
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
    ''' <summary>
    ''' Reads the signed-in user's USER_SYSTEM_ENTRY_STATUS and ends the program at once with End
    ''' when it is 0. A null status counts as 1 through coalesce, and a user with no DBUSERS row
    ''' gives no rows, so both leave the program running. It reuses the shared SqlText, cmd, da and
    ''' ds fields, overwriting what they held.
    ''' </summary>
    Sub CheckUserAccess()
        ' Any error, such as a lost connection, is swallowed, so the program keeps running.
        Try

            SqlText = "select top 1 coalesce(USER_SYSTEM_ENTRY_STATUS,1) as USER_SYSTEM_ENTRY_STATUS from DBUSERS Where [USER_NAME]=?"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", UserName)

            da.SelectCommand = cmd
            ' Fill adds to an existing table. Without this clear, rows would pile up and Rows(0)
            ' would keep the first status ever read, so a later change to 0 would go unnoticed.
            If (Not ds.Tables("DBUserSettingEntryStatus") Is Nothing) Then
                ds.Tables.Item("DBUserSettingEntryStatus").Clear()
            End If
            da.Fill(ds, "DBUserSettingEntryStatus")
            If ds.Tables("DBUserSettingEntryStatus").Rows.Count > 0 Then
                If ds.Tables("DBUserSettingEntryStatus").Rows(0)("USER_SYSTEM_ENTRY_STATUS") = 0 Then
                    End
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TimerUserCheck_Tick(sender As Object, e As EventArgs) Handles TimerUserCheck.Tick
        ' Each tick repeats the access check, so setting a user's status to 0 in DBUSERS ends
        ' their running program at the next tick.
        CheckUserAccess()
    End Sub

    ''' <summary>
    ''' Shows the number of unread patient messages on the status bar. Like CheckUserAccess, a
    ''' failed query is ignored, so Main_Load goes on.
    ''' </summary>
    Sub NoofMessage()
        Try
            ' A null MessageStatus counts as 0, so such rows are counted too. With 3 matching rows
            ' the label reads "Message (3)".
            ToolStripStatusLabelPatientMessage.Text = "Message (" & GetSingleData("PatientMessages", "NoofMessage", "select count(*) as NoofMessage from PatientMessages Where coalesce(MessageStatus,0)=0") & ")"
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TimerPatientMessageNo_Tick(sender As Object, e As EventArgs) Handles TimerPatientMessageNo.Tick
        NoofMessage()
    End Sub

    ''' <summary>
    ''' True while the database server's time lies in one of the user's three schedule windows,
    ''' USER_SYSTEM_ENTRY_FROM_n to USER_SYSTEM_ENTRY_TO_n (today's date and the stored time, set at
    ''' login). The server time is shown on LabelMessage.
    ''' </summary>
    Friend Shared Function UserInSchedule(ByVal LabelMessage As Label) As Boolean
        ' The time comes from the server's getdate(), not the local clock, so every workstation is
        ' judged by the same clock.
        Dim CurrentTime As Date = CDate(GetSingleData("AdminPage", "CurrentTime", "select top 1 getdate() as CurrentTime from AdminPage"))
        ' hh with tt gives a 12-hour clock, so 17:05 shows as 05:05 PM.
        LabelMessage.Text = CurrentTime.ToString("dd/MM/yyyy hh:mm tt")
        ' Bounds are inclusive: with a window from 09:00 to 17:00, 17:00 is in and 17:01 is out.
        ' And and Or do not short-circuit, so all six stored values are converted on every call. A
        ' value CDate cannot read throws, even when an earlier window matched.
        Return (CurrentTime >= CDate(USER_SYSTEM_ENTRY_FROM_1) And CurrentTime <= CDate(USER_SYSTEM_ENTRY_TO_1)) Or
            (CurrentTime >= CDate(USER_SYSTEM_ENTRY_FROM_2) And CurrentTime <= CDate(USER_SYSTEM_ENTRY_TO_2)) Or
            (CurrentTime >= CDate(USER_SYSTEM_ENTRY_FROM_3) And CurrentTime <= CDate(USER_SYSTEM_ENTRY_TO_3))
    End Function

    ''' <summary>
    ''' Ends the program once the user's schedule time is over. As in CheckUserAccess, a failed
    ''' check is ignored.
    ''' </summary>
    Private Sub TimerUserScheduleCheck_Tick(sender As Object, e As EventArgs) Handles TimerUserScheduleCheck.Tick
        Try
            If UserInSchedule(LabelUserSchedule) = False Then
                ' The timer is stopped first because MessageBox runs its own message loop and the
                ' timer would keep ticking, opening another box on each tick until the user
                ' answered.
                TimerUserScheduleCheck.Enabled = False
                MessageBox.Show("You are not in your Schedule time.", belnelor)
                End
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Hides the program behind the login of the signed-in user. Closing the login ends the
    ''' program.
    ''' </summary>
    Private Sub ToolStripMenuItemLock_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemLock.Click
        Dim oLogIn As New LogIn
        oLogIn.txtUserName.Text = UserName
        ' The name box is disabled so only the user who locked the screen can unlock it.
        oLogIn.txtUserName.Enabled = False
        ' Main is hidden before the modal dialog opens, and only DialogResult.OK reaches Me.Show.
        Me.Hide()
        If oLogIn.ShowDialog() <> DialogResult.OK Then End
        Me.Show()
    End Sub

    ' Forms read SystemLanguage when they load: "EN" English, "BN" Bangla.
    Private Sub EnglishToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnglishToolStripMenuItem.Click
        SystemLanguage = "EN"
    End Sub

    Private Sub BanglaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BanglaToolStripMenuItem.Click
        SystemLanguage = "BN"
    End Sub

    ''' <summary>
    ''' Returns the printer the user picks; the current one stays when the dialog is cancelled.
    ''' </summary>
    Private Function SelectPrinter(ByVal PrinterName As String) As String
        Dim oPrintDialog As New PrintDialog
        ' An empty name leaves the dialog on its default printer; otherwise the current printer is
        ' preselected.
        If PrinterName <> "" Then oPrintDialog.PrinterSettings.PrinterName = PrinterName
        If oPrintDialog.ShowDialog() = DialogResult.OK Then PrinterName = oPrintDialog.PrinterSettings.PrinterName
        Return PrinterName
    End Function

    Private Sub POSPrinterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles POSPrinterToolStripMenuItem.Click
        ' Each printer handler keeps its own shared name, so choosing a POS printer leaves the
        ' regular, barcode and tag printers unchanged.
        PosPrinterName = SelectPrinter(PosPrinterName)
    End Sub

    Private Sub RegularPrinterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RegularPrinterToolStripMenuItem.Click
        RegularPrinterName = SelectPrinter(RegularPrinterName)
    End Sub

    Private Sub BarCodePrinterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BarCodePrinterToolStripMenuItem.Click
        BarCodePrinterName = SelectPrinter(BarCodePrinterName)
    End Sub

    Private Sub TagPrinterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TagPrinterToolStripMenuItem.Click
        TagPrinterName = SelectPrinter(TagPrinterName)
    End Sub

    Private Sub ForTechnicalSupportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ForTechnicalSupportToolStripMenuItem.Click
        ' The support site is read from the status label, so this message and the label's click
        ' handler use the same text.
        MessageBox.Show("For technical support, visit " & ToolStripStatusLabel3.Text, belnelor)
    End Sub

    Private Sub ToolStripStatusLabel3_Click(sender As Object, e As EventArgs) Handles ToolStripStatusLabel3.Click
        System.Diagnostics.Process.Start("http://" & ToolStripStatusLabel3.Text)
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

        ' This form gets Main through its MDIForm property rather than MdiParent, so it opens as
        ' its own top-level window while Main is hidden.
        PSQStatus.MDIForm = Me

        Me.Hide()
        PSQStatus.Show()
    End Sub

End Class
