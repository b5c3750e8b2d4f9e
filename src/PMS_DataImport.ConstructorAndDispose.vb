' Holds the per-instance state fields of the PMS_DataImport form, its constructor and its Dispose
' override. Nearly every field starts from a fixed default, but LISMachineTestTime is read from
' the database and LISMonitorForm is a new PMS_LISMonitor, both made when the form is created.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports System.Drawing.Printing


Partial Public Class PMS_DataImport


    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private col As Integer = 0
    Private Checker As Integer = 0
    Private TestCode As String = ""
    Private SearchEXT As String = ""
    Private TrackNumber As String = ""
    Private SampleID As String = ""
    Private TrackNumberFieldName As String = ""
    Private TrackNumberFieldLocation As Integer = 0
    Private TestNameLocation As Integer = 0
    Private TestResultLocation As Integer = 0

    ''' <summary>
    ''' BufferData is the only Public field, so other classes can read or replace it directly.
    ''' </summary>
    Public BufferData As String = ""
    Private LISTestCode As String = ""
    Private MachineIndex As Integer = 0

    Private SerialSignal As String = ""
    Private dtLISResult As New DataTable
    Private PatientBio As String = ""
    Private PatientName As String = ""
    Private PatientBirthdate As String = ""
    Private PatientSex As String = ""

    Private LISBarcode8Bit As String = ""
    Private LISTrackNumber As String = ""

    Private OrderType As String = "N"
    Private AssayType As String = "SERUM"
    Private RowIndex As Integer = 0
    Private rowindex2 As Integer = 0
    Private TestName As String = ""
    Private orderSend As String = ""
    Private PatientID As String = ""
    Private TimeCounter As Integer = -1
    Private OrderQuery As String = ""
    Private result As String = ""
    Private LISMonitorForm As New PMS_LISMonitor
    ''' <summary>
    ''' Runs once per instance during field initialization, before InitializeComponent; CDate throws
    ''' if the returned value cannot convert to a date, which aborts construction.
    ''' </summary>
    Private LISMachineTestTime As Date = CDate(GetSingleData("AdminPage", "CurrentDate", "Select getdate() as CurrentDate from AdminPage"))
    Private SleepTime As Integer = 200
    Private LISDataFormat As String = ""
    Private CheckTestInDBResult As Boolean = False

    ''' <summary>
    ''' Field initializers above have already run by the time InitializeComponent builds the
    ''' controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer created no components, and managed parts
            ' are freed only when disposing is True.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes sure the base form is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
