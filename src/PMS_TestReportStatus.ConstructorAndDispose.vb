' Holds the report form's per-instance fields, builds its designer controls on construction, and
' frees designer components before the base form on disposal.
Imports System.Data.SqlClient
Imports AlnoLia.Constants
Imports System.IO.Path
Partial Public Class PMS_TestReportStatus
    Inherits System.Windows.Forms.Form

    Dim formStatus As Integer = 0
    Dim DatagridTestResultRow As Integer = 0
    Dim myGridView_DoCheck As Boolean = False

    Dim col As Integer = 0
    ''' <summary>
    ''' Each form instance creates its own print control.
    ''' </summary>
    Dim eRtbReport As New ExtendedRichTextBox.RichTextBoxPrintCtrl

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures the base form is disposed even if releasing components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

End Class
