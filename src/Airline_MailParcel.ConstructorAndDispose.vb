' Sets up the form's constructor and teardown and declares the per-instance fields the rest of the
' partial class shares, such as amounts, a parcel ID, counters and a sales DataSet.
Imports System.Data.SqlClient

Partial Public Class Airline_MailParcel
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim SearchValue As String = ""
    Dim calculatedamount As Double = 0
    Public ParcelID As String = ""
    Dim productcode As String = ""
    Dim LastParcelID As Integer = 0
    Dim col As Integer = 1
    Dim totalamount As Double = 0
    Dim DisplayStatus As Boolean = False
    Dim lastClick As Date = Now
    Dim ConditionStatus As Integer = 0
    Dim dsSales As New DataSet
    Dim currentRowNumber As Integer = 0
    Dim checkPrint As Integer = 0
    Dim eRtbReport As New ExtendedRichTextBox.RichTextBoxPrintCtrl

    ''' <summary>
    ''' InitializeComponent must run first so the designer-created controls exist before other code
    ''' uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, the base Form cleanup still runs even if disposing components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
