Partial Public Class BloodCollection
    Inherits System.Windows.Forms.Form

    Dim Checker As Integer = 0
    Dim col As Integer = 0

    Dim frmshown As Integer = 0

    Dim datasetBloodCollection As New DataSet

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are disposed only on an explicit Dispose, never during
            ' finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally block makes the base form release its handle even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

End Class
