Imports System.Data.SqlClient
Partial Public Class scm_ItemReturnToParty
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim SearchValue As String = ""
    Dim ReceivedDate As String = Now
    ''' <summary>
    ''' Fixed layout with a 24-hour clock and milliseconds, unlike ReceivedDate, whose text follows
    ''' the current culture.
    ''' </summary>
    Dim EntryOn As String = Now.ToString("yyyy-MM-dd HH:mm:ss.fff")
    Dim ItemReceiveDate As DateTime = Now
    Dim ItemExpireDate As DateTime = Now
    Dim ItemCostPrice As Double = 0.00
    Dim ItemBatch As String = "1"
    Dim bDeleteRecords As Boolean = False
    Dim col As Integer = 0
    Dim dgv As DataGridView = DataGridView1
    Dim lastClick As DateTime = Now


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the form's own resources are released even if disposing the
            ' component list throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
