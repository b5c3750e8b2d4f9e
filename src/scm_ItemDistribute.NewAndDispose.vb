' Builds the form's controls on construction, releases its component container on disposal, and
' keeps per-instance amounts that start at zero or empty.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Diagnostics.Eventing
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports SydaNix.DataLayer
Imports SydaNix.MTModule.ModInvoiceReceipt

Partial Public Class scm_ItemDistribute
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim DatagridProductNameRow As Integer = 0
    Dim frmshown As Integer = 0
    Dim AdjustmentAmount As Double = 0.0
    Dim LessDiscountAmount As Double = 0.0
    Dim PreviousOutstandingAmount As Double = 0.0
    Dim TotalOutstandingAmount As Double = 0.0
    Dim TotalTradePrice As Double = 0.0
    Dim TotalVAT As Double = 0.0
    Dim NetInvoiceAmount As Double = 0.0
    Dim AccountCode As String = ""
    Dim TotalInventorySalePrice As Double = 0.0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components can be Nothing if the form has no designer components, and a call with
            ' disposing False skips this managed cleanup.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is always disposed, even if releasing components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
