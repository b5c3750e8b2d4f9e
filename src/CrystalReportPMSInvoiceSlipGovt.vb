' Defines a strongly typed Crystal report for the InvoiceSlipGovt layout, together with a
' component that creates it for a report cache. CrystalReportPMSInvoiceSlipGovt names its embedded
' .rpt through the resource properties. It also exposes the report's sections and its TrackNumber,
' RoomNumber, ReportDelivery and UserName parameter fields by position, so callers can reach them
' without a lookup by name. CachedCrystalReportPMSInvoiceSlipGovt implements ICachedReport. It
' creates a new report on each CreateReport call and returns constant cache settings.
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

Public Class CrystalReportPMSInvoiceSlipGovt
    Inherits ReportClass

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Returns a fixed short file name for the report. The setter ignores assignments, so the name
    ''' cannot drift away from the embedded resource.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "CrystalReportPMSInvoiceSlipGovt.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Returns True unconditionally. Assignments are discarded, as with the other overridden
    ''' properties.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' The fully qualified name is the AlnoLia prefix followed by the file name. It has to match
    ''' the manifest name of the embedded .rpt for the report to be found.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "AlnoLia.CrystalReportPMSInvoiceSlipGovt.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
    ''' <summary>
    ''' Each section accessor indexes ReportDefinition.Sections by position, from 0 to 10, which
    ''' makes eleven sections. The indices follow the section order in the .rpt, so adding, removing
    ''' or reordering sections means renumbering these getters. Otherwise they return the wrong
    ''' section, or fail once an index is out of range. The attributes keep these accessors out of
    ''' the property grid and out of designer-generated code.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return (Me.ReportDefinition.Sections(0))
        End Get
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return (Me.ReportDefinition.Sections(1))
        End Get
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return (Me.ReportDefinition.Sections(2))
        End Get
    End Property
    ''' <summary>
    ''' Property names do not follow index order. GroupHeaderSection4 sits at index 3, ahead of
    ''' GroupHeaderSection3 at index 4, so map sections to the layout by index, not by name.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return (Me.ReportDefinition.Sections(3))
        End Get
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return (Me.ReportDefinition.Sections(4))
        End Get
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return (Me.ReportDefinition.Sections(5))
        End Get
    End Property
    ''' <summary>
    ''' Footers mirror the headers in reverse. Headers 1, 4 and 3 sit at indices 2, 3 and 4, and
    ''' footers 3, 4 and 1 sit at indices 6, 7 and 8.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return (Me.ReportDefinition.Sections(6))
        End Get
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return (Me.ReportDefinition.Sections(7))
        End Get
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return (Me.ReportDefinition.Sections(8))
        End Get
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return (Me.ReportDefinition.Sections(9))
        End Get
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 10 is the last section this class exposes.
            Return (Me.ReportDefinition.Sections(10))
        End Get
    End Property
    ''' <summary>
    ''' Each parameter accessor indexes DataDefinition.ParameterFields by position, from 0 to 3. It
    ''' returns the field object rather than a value. The positions must track the parameter order
    ''' in the .rpt.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_TrackNumber() As CrystalDecisions.Shared.IParameterField
        Get
            Return (Me.DataDefinition.ParameterFields(0))
        End Get
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_RoomNumber() As CrystalDecisions.Shared.IParameterField
        Get
            Return (Me.DataDefinition.ParameterFields(1))
        End Get
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_ReportDelivery() As CrystalDecisions.Shared.IParameterField
        Get
            Return (Me.DataDefinition.ParameterFields(2))
        End Get
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_UserName() As CrystalDecisions.Shared.IParameterField
        Get
            ' UserName is index 3 here but index 1 in CrystalReportPMS_IPD_Invoice, so code that
            ' fills parameters by position cannot be shared between the two reports.
            Return (Me.DataDefinition.ParameterFields(3))
        End Get
    End Property
End Class
''' <summary>
''' This cache wrapper uses the same fixed settings as the other cached report components: it is
''' cacheable, does not share DB logon info, uses DEFAULT_TIMEOUT, and its setters discard values.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMSInvoiceSlipGovt
    Inherits Component
    Implements ICachedReport

    Public Sub New()

    End Sub

    Public Overridable Overloads Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            ' do nothing
        End Set
    End Property

    Public Overridable Overloads Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
            ' do nothing
        End Set
    End Property

    Public Overridable Overloads Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            ' do nothing
        End Set
    End Property

    ''' <summary>
    ''' Builds a new CrystalReportPMSInvoiceSlipGovt on each call and passes it this component's
    ''' Site.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As New CrystalReportPMSInvoiceSlipGovt
        rpt.Site = Site
        Return rpt
    End Function

    ''' <summary>
    ''' No customized key is produced. Nothing is returned whatever the request contains.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function

End Class
