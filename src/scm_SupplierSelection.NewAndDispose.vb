' Builds the form, releases its designer components on disposal, and holds a grid-row index, a
' shown flag and SMTP mail settings that all start as zero or empty.
Imports System.Net.Mail
Partial Public Class scm_SupplierSelection
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private DatagridProductNameRow As Integer = 0
    Private frmshown As Integer = 0
    ''' <summary>
    ''' The SmtpClient is created with the form, before any host or credentials are assigned.
    ''' </summary>
    Dim SmtpServer As New SmtpClient()
    Dim NetworkCredentialUserName As String = ""
    Dim NetworkCredentialPassword As String = ""
    Dim SMTPHost As String = ""
    Dim MailFrom As String = ""
    Dim MailSubject As String = ""
    Dim MailBody As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        Try
            ' Components are disposed only when disposing is True, not when disposing is False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
