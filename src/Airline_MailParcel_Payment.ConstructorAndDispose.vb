' Holds the payment form's shared state (search text, dataset, adapter, delete flag, sale date
' range) and disposes its designer components.
Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class Airline_MailParcel_Payment
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim SearchValue As String = ""
    Dim ds As New DataSet
    Dim da As New OleDb.OleDbDataAdapter
    Dim bDeleteRecords As Boolean = False
    ''' <summary>
    ''' Runs when the form is constructed; the query asks the database for getdate(), so the range
    ''' starts from the server's date.
    ''' </summary>
    Dim saleDateFrom As DateTime = CDate(RegisterMicrosoftVisualStudio.GetSingleData("AdminPage", "CurrentDate", "Select getdate() as CurrentDate from AdminPage"))
    ''' <summary>
    ''' The range begins empty, with both ends equal.
    ''' </summary>
    Dim saleDateTo As DateTime = saleDateFrom
    Dim col As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so base disposal still runs if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
