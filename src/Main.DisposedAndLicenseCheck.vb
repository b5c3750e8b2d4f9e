' Declares the Main form's menu items, separators and user-check timer, and holds two pieces of
' shutdown logic. When the form is disposed, the shared dataset is emptied and, depending on
' LoadAt, the process ends or ERPForm is shown. MainClose asks the database through
' spCheckLicenseSecurity whether closing is allowed, reusing the shared SqlText, cmd, da, ds and
' Conn members.
Imports System.Data.OleDb
Imports OposLineDisplay_CCO
Imports ClassLibraryMicrosoftVisualStudio
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripMenuItem582 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MainMenuIPDManagement As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem583 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem584 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EveningHealthServiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem586 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RegistrationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem587 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem585 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EditEveninToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem588 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemTestReportStatus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem589 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TimerUserCheck As System.Windows.Forms.Timer
    Friend WithEvents MenuItemTestReportDeliveryOnApproval As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem590 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PMSTemporarySuspendTrackMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PMSTemporarySuspendTrackLineItem As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuPatientQueueManagement As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemTestReportGenerationAuto3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ThyroidToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem591 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenueItemPatientServiceQueueStatus As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Runs after the form is disposed. Clearing ds.Tables drops every cached table, so a later
    ''' Fill recreates it. For "P", "I", "O" and "S", End stops the whole process at once, so no
    ''' later code or pending events run; for "P" two other forms are disposed first. Any other
    ''' value keeps the application running by showing ERPForm.
    ''' </summary>
    Private Sub Main_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ds.Tables.Clear()
        If LoadAt = "P" Then
            PMS_DataImport.Dispose()
            PMS_TestReportGenerateWordSupport.Dispose()
            End

        ElseIf LoadAt = "I" Then
            End

        ElseIf LoadAt = "O" Then
            End

        ElseIf LoadAt = "S" Then
            End
        Else
            ERPForm.Show()
        End If

    End Sub

    ''' <summary>
    ''' Returns True when closing is allowed and False when the database blocks it.
    ''' </summary>
    Private Function MainClose() As Boolean

        Try
            SqlText = "exec spCheckLicenseSecurity"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' Clearing old rows before Fill keeps results from earlier calls from piling up; on
            ' the first call the table doesn't exist yet, and Fill creates it.
            If ds.Tables("LicenseSecurity") Is Nothing = False Then
                ds.Tables("LicenseSecurity").Clear()
            End If
            da.Fill(ds, "LicenseSecurity")
            Dim CloseAllowed As Boolean = True
            ' Only the first cell of the first row is read; 1 blocks closing and any other value
            ' allows it, e.g. 1 gives False and 0 gives True.
            If ds.Tables("LicenseSecurity").Rows(0)(0) = 1 Then
                CloseAllowed = False
            End If

            Return CloseAllowed
        Catch ex As Exception
            ' Any failure, such as a connection error or an empty result where Rows(0) throws,
            ' lets the close go ahead.
            Return True
        End Try
    End Function

End Class
