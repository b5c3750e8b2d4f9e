' Keeps the per-form state of the sales form: search text, invoice numbers and dates, running
' totals, a default customer id, a sales DataSet, temporary user limits, three Crystal report
' documents and a remarks autocomplete list. The constructor builds the designer controls, and
' Dispose releases designer components before the base form.
Imports System.Drawing.Printing
Imports HL7Messaging.HL7
Imports System.Data.SqlClient
Imports ClassLibraryMicrosoftVisualStudio
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports System.ComponentModel
Imports System.Security

Partial Public Class SalesLotWise
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim SearchValue As String = ""
    Dim calculatedamount As Double = 0.0
    ''' <summary>
    ''' The formatted string is converted back to a Date, so the value is fixed once, when the form
    ''' instance is created.
    ''' </summary>
    Public SalesDateTime As Date = Now.ToString("yyyy-MM-dd HH:mm:ss.fff")
    Public InvNumber As Integer = 0
    Dim productcode As String = ""
    Dim LastInvoice As String = ""
    Dim LastInvNumber As Integer = 0
    Dim col As Integer = 1
    Dim totalamount As Double = 0.0
    Dim DisplayStatus = 0
    Dim lastClick As DateTime = Now
    Dim ConditionStatus As Integer = 0
    Dim CustomerId As String = "1100001"
    Dim dsSales As New DataSet
    Dim currentRowNumber As Integer = 0
    Public OldInvoiceNo As String = ""
    Public OldSaleDateTime As String = ""
    Dim itemcode As String = ""
    Dim ExpireDateCheck As Boolean = False
    Dim LastPosition As Integer = 0
    Private TempUserName As String = ""
    Private TempUserType As String = ""
    Private tempUserMaxDiscountPercent As Double = 0.0
    Dim oRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptPOS As New CrystalDecisions.CrystalReports.Engine.ReportDocument

    Dim oRptChallan As New CrystalDecisions.CrystalReports.Engine.ReportDocument

    Private AutoCompleteRemarks As New AutoCompleteStringCollection()

    ''' <summary>
    ''' InitializeComponent must run first, because designer controls do not exist until it returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False, managed components are left untouched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally block ensures the base form is disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
