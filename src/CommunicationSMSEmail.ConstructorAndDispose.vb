' Declares the form's constructor, which builds the designer controls, and its Dispose override,
' plus fields for a shared wait handle that starts unsignaled, two counters and a default string.
Imports System.Threading

Partial Public Class CommunicationSMSEmail
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private Shared readNow As New AutoResetEvent(False)
    Private col As Integer = 0
    Private frmshown As Integer = 0

    Private mobileOperator As String = "+8801000000000"
    Private NoofRecepient As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form is still disposed even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
