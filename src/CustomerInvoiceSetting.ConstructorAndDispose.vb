' Constructs and disposes the invoice settings form, and holds the Crystal report document and
' SMTP mail settings fields that its other members share.
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class CustomerInvoiceSetting
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private Checker As Int32 = 0
    Private col As Integer = 0

    Dim oRptInv As ReportDocument = New ReportDocument()
    Dim NetworkCredentialUserName As String = ""
    Dim NetworkCredentialPassword As String = ""
    Dim SMTPHost As String = ""
    Dim SMTPPort As Integer = 465
    Dim MailFrom As String = ""
    Dim MailSubject As String = ""
    Dim MailBody As String = ""

    Dim SmtpServer As System.Net.Mail.SmtpClient = New System.Net.Mail.SmtpClient()

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit dispose, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is disposed even if disposing the component list
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
