' Constructs and disposes the purchase order form and declares its form-level grid and mail
' fields, which start empty or zero.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class scm_PurchaseOrder
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim DatagridProductNameRow As Integer = 0
    Dim frmshown As Integer = 0
    ''' <summary>
    ''' One client is created per form instance, before the constructor body runs.
    ''' </summary>
    Dim SmtpServer As New System.Net.Mail.SmtpClient
    Dim NetworkCredentialUserName As String = ""
    Dim NetworkCredentialPassword As String = ""
    Dim SMTPHost As String = ""

    Dim MailFrom As String = ""
    Dim MailSubject As String = ""
    Dim MailBody As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    '''<summary>
    '''Clean up any resources being used.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is disposed even if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
