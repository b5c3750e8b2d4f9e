' Holds the form's row, counter and amount fields, builds the form in its constructor, and
' releases designer components before the base form's own teardown on dispose.
Imports System.Data.SqlClient
Partial Public Class StockInProductReceiveMulty
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim DatagridProductNameRow As Integer = 0
    Dim DatagridExpireDateRow As Integer = 0

    Dim frmshown As Integer = 0

#Region "Form Level Variables"
    ''' <summary>
    ''' Each amount starts at 0.0, so one read before any assignment is zero rather than unset.
    ''' </summary>
    Dim AdjustmentAmount As Double = 0.0
    Dim LessDiscountAmount As Double = 0.0
    Dim PreviousOutstandingAmount As Double = 0.0
    Dim TotalOutstandingAmount As Double = 0.0
    Dim TotalTradePrice As Double = 0.0
    Dim TotalVAT As Double = 0.0
    Dim NetInvoiceAmount As Double = 0.0
    Dim AccountCode As String = ""
    Dim TotalInventorySalePrice As Double = 0.0
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit dispose and only when the container
            ' exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, base teardown still runs if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
