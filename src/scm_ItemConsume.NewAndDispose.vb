' Creates the item-consumption form through designer initialization, frees its designer components
' on disposal, and keeps per-form amounts and current-item values.
Imports System.Collections.Generic
Partial Public Class scm_ItemConsume
    Inherits System.Windows.Forms.Form

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures the base Form still releases its resources even if disposing the
        ' component list throws.
        Try
            ' Skips finalizer calls and the case where the designer created no component
            ' container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

    Dim DatagridProductNameRow As Integer = 0
    ''' <summary>
    ''' Every new form instance starts these counters and amounts at zero or empty.
    ''' </summary>
    Private frmshown As Integer = 0
    Dim AdjustmentAmount As Double = 0
    Dim LessDiscountAmount As Double = 0
    Dim PreviousOutstandingAmount As Double = 0
    Dim TotalOutstandingAmount As Double = 0
    Dim TotalTradePrice As Double = 0
    Dim TotalVAT As Double = 0
    Dim NetInvoiceAmount As Double = 0
    Dim AccountCode As String = ""
    Dim TotalInventorySalePrice As Double = 0
    Dim bDeleteRecords As Boolean = False
    Dim ItemCode As String = ""
    Dim Item_Qty As Double = 0
    Dim Item_Weight As Double = 0
    Dim Item_Size As Double = 0
    Dim Item_Batch As Double = 0
End Class
