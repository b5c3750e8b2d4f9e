Imports System.Data.Sql
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class PMS_EditAppointment
    Dim col As Integer = 0
    Dim lastClick As Date = Now
    Dim TestAvailableDays As String = ""
    Dim formStatus As Integer = 0
    ' What each service type of the track was paid before the edit (RegistrationPaymentOnServiceType).
    Dim PaidOnServiceType As New Dictionary(Of String, Double)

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


    ''' <summary>
    ''' Fills the lists the form picks from: referrers, care-of, marketing, departments and payment
    ''' types. Names are shown as in the registration forms, e.g. doctors as "Name (Status)".
    ''' </summary>
    Public Sub getInitialValues()
        For Each List As Object() In New Object()() {
                New Object() {ComboBoxRefferedBy, "Select '' as Name Union Select Doctor_Name + ' (' + Doctor_Status + ')' From DoctorSetup Where DoctorActive = 'True' and Doctor_Name<>'VOID'"},
                New Object() {ComboBoxCareOf, "select '' as Name union select CAREOf_NAME from CareofSetup Where CareofActive='True' and CAREOf_NAME<>'VOID'"},
                New Object() {ComboBoxMarketingBy, "select '' as Name union select MARKETING_NAME from MarketingSetup Where MarketingActive=1"},
                New Object() {ComboBoxDepartment, "select '' as Name union select Name from Department"},
                New Object() {ComboBoxPaymentType, "select PaymentType as Name from PatientPaymentOption Where IsActive=1"}}
            Dim Table As String = "EditAppointment" & CType(List(0), ComboBox).Name
            SqlText = List(1)
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables(Table) IsNot Nothing Then ds.Tables(Table).Clear()
            da.Fill(ds, Table)
            PopulateCombo(List(0), ds, Table, "Name")
        Next
    End Sub
End Class
