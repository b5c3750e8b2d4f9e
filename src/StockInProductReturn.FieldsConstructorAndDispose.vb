' Holds the return form's shared state (search text, data set and adapter, item and batch, return
' amounts, sale date range), builds the designer controls in the constructor and releases them on
' dispose.
Imports System.ComponentModel.DataAnnotations
Imports ClassLibraryMicrosoftVisualStudio
Imports HL7Messaging
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class StockInProductReturn
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim SearchValue As String = ""
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    Dim ItemName As String = ""
    Dim ItemBatch As String = ""
    ''' <summary>
    ''' Set once when the form is created, not when a return is saved; the format keeps
    ''' milliseconds.
    ''' </summary>
    Dim EntryOn As String = Now.ToString("yyyy-MM-dd HH:mm:ss.fff")
    Dim ReturnAmt As Double = 0.0
    Dim ReturnAmtCash As Double = 0.0
    Dim bDeleteRecords As Boolean = False
    Dim dgv As DataGridView = DataGridView1
    Dim col As Integer = 0
    ''' <summary>
    ''' Field initializers run before the constructor body, so this getdate() query runs as the form
    ''' is constructed.
    ''' </summary>
    Dim saleDateFrom As Date = RegisterMicrosoftVisualStudio.GetSingleData("AdminPage", "CurrentDate", "Select getdate() as CurrentDate from AdminPage")
    Dim saleDateTo As Date = saleDateFrom

    Dim ReturnQuantity As Double = 0.0
    Dim CostofGoodsSold As Double = 0.0
    Dim InvoiceNumber As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
