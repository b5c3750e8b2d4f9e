' Builds the discharge form through the designer's InitializeComponent, releases the designer's
' component container on dispose, and holds per-instance fields set to zero, the creation time, or
' a column name.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports
Partial Public Class PatientDischarge
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, the base dispose still runs if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

    Dim col As Integer = 0
    ''' <summary>
    ''' Taken once when the form instance is created; nothing shown here refreshes it.
    ''' </summary>
    Dim trackDate As Date = Now
    Dim DatagridAdviceRow As Integer = 0
    Dim DatagridMedicineNameRow As Integer = 0
    Dim DatagridDurationUnitRow As Integer = 0
    Dim DatagridTestResultUnitRow As Integer = 0

    Dim DatagridMedicineNameCol As String = "MedicineName"
    Dim formShown As Integer = 0
End Class
