Imports System.Data.Sql
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class PMS_EditAppointment
    Dim col As Integer = 0
    Dim lastClick As Date = Now
    Dim TestAvailableDays As String = ""
    Dim formStatus As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Now.Date drops the time of day, so this holds midnight of the day the form was created.
    ''' </summary>
    Private trackDate As Date = Now.Date

    Dim FullAmountMoneyReceipt As Boolean = False
    Dim MoneyReceipt As String = "CrystalReportPMSInvoiceSlip.rpt"

    ''' <summary>
    ''' Unlike trackDate, this keeps the time of day.
    ''' </summary>
    Dim ReportDeliveryDatetime As Date = Now
    Dim ReportDeliveryRoom As String = ""
    Dim ReportDeliveryTimeMessage As String = ""

    Dim SupportingParent As String = ""

End Class
