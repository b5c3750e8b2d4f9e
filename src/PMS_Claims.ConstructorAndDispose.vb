' Sets up the claims form through the designer's InitializeComponent, and on disposal releases the
' designer's component container before the base form cleans up.
Imports i00SpellCheck.SpellCheck
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlTypes
Imports System.Math
Imports AlnoLia.ClassLibraryMicrosoftVisualStudio.GeneralSystem
Partial Public Class PMS_Claims
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private col As Integer = 0
    Private dRefundAmount As Double = 0

    Private formStatus As Integer = 0
    Private DatagridTestResultRow As Integer = 0

    ''' <summary>
    ''' Holds the date and time when this form instance was created, not when it was shown.
    ''' </summary>
    Private trackDate As Date = Now

    Private ReportDeliveryTimeMessage As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer created no components, so it is checked
            ' first.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base Form is always disposed, even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
