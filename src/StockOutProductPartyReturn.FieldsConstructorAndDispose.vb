' Holds per-form state fixed when the form is created, such as timestamps, item cost and batch
' defaults, and releases the designer's component list when the form is disposed.
Partial Public Class StockOutProductPartyReturn
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Dispose run even when disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

    Dim SearchValue As String = ""
    Dim ReceivedDate As String = Now


    ''' <summary>
    ''' The fixed pattern keeps milliseconds and does not depend on the culture that formats
    ''' ReceivedDate.
    ''' </summary>
    Dim EntryOn As String = DateAndTime.Now.ToString("yyyy-MM-dd HH:mm:ss.fff")

    Dim ItemReceiveDate As Date = Now
    Dim ItemExpireDate As Date = Now
    Dim ItemCostPrice As Double = 0
    Dim ItemBatch As String = "1"
    Dim bDeleteRecords As Boolean = False

    Dim col As Int32 = 0

    Dim dgv As DataGridView = DataGridView1

    Dim lastClick As DateTime = Now


End Class
