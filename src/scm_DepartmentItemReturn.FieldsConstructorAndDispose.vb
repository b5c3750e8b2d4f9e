' Holds the form's working state: money totals, an account code, the current item's code,
' quantity, weight and size, and flags. It builds the designer's controls on creation and releases
' designer components on disposal.
Imports AlnoLia.ClsMain.temp
Partial Public Class scm_DepartmentItemReturn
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
    Dim bDeleteRecords As Boolean = False
    Dim ItemCode As String = ""
    Dim Item_Qty As Double = 0

    Dim Item_Weight As Double = 0
    Dim Item_Size As Double = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on explicit disposal, not from a finalizer, and are
            ' skipped when components is Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Being in Finally, the base Form still disposes even if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
