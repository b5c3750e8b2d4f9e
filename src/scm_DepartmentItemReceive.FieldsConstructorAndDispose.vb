Imports System.Drawing.Text
Imports System.ComponentModel
Partial Public Class scm_DepartmentItemReceive
    Inherits System.Windows.Forms.Form

    Private DatagridProductNameRow As Integer = 0
    Dim frmshown As Integer = 0
    Dim AdjustmentAmount As Double = 0
    Dim TotalInventorySalePrice As Double = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components may still be Nothing here, so it is checked before disposing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Kept in Finally so the base form is always released, even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

End Class
