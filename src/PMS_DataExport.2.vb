Imports System.Data.SqlClient

Partial Public Class PMS_DataExport
    Inherits System.Windows.Forms.Form

    Dim col As Integer = 0
    Dim Checker As Integer = 0
    Dim ExportFile1 As String = ""
    Dim InitialTestList As String = ""

    Dim workingstate As Integer = 0
    ''' <summary>
    ''' 10240000 bytes is 10000 × 1024, just under ten mebibytes (10485760).
    ''' </summary>
    Dim BUFFER_SIZE As Integer = 10240000

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so base cleanup still runs even if disposing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
