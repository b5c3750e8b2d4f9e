' Windows Forms form holding a from/to date pair, a starting height of 500, and an SMTP client
' created with each form instance, plus the designer constructor and disposal.
Imports System.Net.Mail

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FilterPatientManagement
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Dim dFromDateTime As DateTime
    Dim dToDateTime As DateTime
    Dim formHeight As Integer = 500
    Dim SmtpServer As New SmtpClient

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
            ' Placed in Finally so the base form still releases its resources if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
