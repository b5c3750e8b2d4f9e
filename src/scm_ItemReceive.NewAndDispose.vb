Partial Public Class scm_ItemReceive
    Inherits System.Windows.Forms.Form

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose call, because on the finalizer
            ' path managed objects may already be finalized.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is still disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

    Private DatagridProductNameRow As Integer = 0

    Private frmshown As Integer = 0


    Private AdjustmentAmount As Double = 0
    Private LessDiscountAmount As Double = 0
    Private Charges As Double = 0
    Private PreviousOutstandingAmount As Double = 0
    Private TotalOutstandingAmount As Double = 0

    Private TotalTradePrice As Double = 0
    Private TotalVAT As Double = 0
    Private NetInvoiceAmount As Double = 0

    Private AccountCode As String = ""
    Private TotalInventorySalePrice As Double = 0

    Private WarehouseNo As String = ""

End Class
