' Declares the form's numeric and account fields with zero or empty starting values, builds its
' controls in the constructor and frees designer components on disposal.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class StockInProductTransferDepartment
    Inherits System.Windows.Forms.Form

    Private DatagridProductNameRow As Integer = 0
    Private frmshown As Integer = 0
    ''' <summary>
    ''' All amounts start at zero.
    ''' </summary>
    Dim AdjustmentAmount As Double = 0
    Dim LessDiscountAmount As Double = 0
    Dim PreviousOutstandingAmount As Double = 0
    Dim TotalOutstandingAmount As Double = 0

    Dim TotalTradePrice As Double = 0
    Dim TotalVAT As Double = 0
    Dim NetInvoiceAmount As Double = 0
    Dim AccountCode As String = ""
    Dim TotalInventorySalePrice As Double = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are freed only when disposing explicitly, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is disposed even if freeing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
