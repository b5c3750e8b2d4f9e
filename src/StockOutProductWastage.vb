' A Windows form that keeps data-access objects and timestamps as fields, builds its controls in
' the constructor, and releases its component container when disposed.
Imports System.ComponentModel
Imports System.Data.Common
Imports System.Data.OleDb

Partial Public Class StockOutProductWastage
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView

    Dim SearchValue As String = ""

    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter

    ''' <summary>
    ''' Converted to text with the current culture's date format, once, when the form instance is
    ''' created.
    ''' </summary>
    Dim ReceivedDate As String = Now

    ''' <summary>
    ''' A fixed, culture-independent timestamp with milliseconds, also taken once at construction.
    ''' </summary>
    Dim EntryOn As String = Now.ToString("yyyy-MM-dd HH:mm:ss.fff")

    Dim ItemReceiveDate As Date = Now
    Dim ItemExpireDate As Date = Now
    Dim ItemCostPrice As Double = 0.00
    Dim ItemBatch As String = ""
    Dim bDeleteRecords As Boolean = False

    Dim groupLength As Integer = 0
    Dim subGroupLength As Integer = 0
    Dim col As Integer = 0

    Dim dgv As DataGridView = Me.DataGridView1
    Dim lastClick As DateTime = Now

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base class still disposes even if disposing the
        ' components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
