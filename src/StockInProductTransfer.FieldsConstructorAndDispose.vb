' The form keeps a row index, a shown flag, several Double amounts starting at zero and an empty
' account code, builds its controls on construction, and frees designer components on disposal.
Partial Public Class StockInProductTransfer
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim DatagridProductNameRow As Integer = 0
    Dim frmshown As Integer = 0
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

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are only disposed on an explicit Dispose call, not when disposing is
            ' False during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so base disposal still runs if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
