' Keeps the form's search, data-set and sale-date-range state, and builds and disposes the form.
Imports ClassLibraryMicrosoftVisualStudio
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports AlnoLia.ClassCRM_SalesEnquiry
Imports AlnoLia.ClassCRM_Quotation
Imports i00SpellCheck.APCSControl
Partial Public Class Inventory_PaymentAdjustmentMultiInvoice
    Inherits System.Windows.Forms.Form

    Dim SearchValue As String = ""
    Dim ds As New DataSet

    Dim da As New OleDbDataAdapter
    Dim bDeleteRecords As Boolean = False

    ''' <summary>
    ''' Set from the database's getdate() query when the form is created, before InitializeComponent
    ''' runs.
    ''' </summary>
    Dim saleDateFrom As Date = RegisterMicrosoftVisualStudio.GetSingleData("AdminPage", "CurrentDate", "Select getdate() as CurrentDate from AdminPage")
    ''' <summary>
    ''' Both range ends start at the same server time.
    ''' </summary>
    Dim saleDateTo As Date = saleDateFrom
    Dim col As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so base cleanup still runs if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
