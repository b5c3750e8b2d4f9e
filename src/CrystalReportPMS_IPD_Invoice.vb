' Defines a strongly typed Crystal report for the PMS_IPD_Invoice layout, together with a
' component that creates it for a report cache. CrystalReportPMS_IPD_Invoice names its embedded
' .rpt through the resource properties. It also exposes thirteen sections and its Pad and UserName
' parameter fields by position. CachedCrystalReportPMS_IPD_Invoice implements ICachedReport. It
' returns constant cache settings and creates a new report on each CreateReport call.
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

Public Class CrystalReportPMS_IPD_Invoice
    Inherits ReportClass

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Returns a fixed file name for the report. The setter drops any assigned value.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "CrystalReportPMS_IPD_Invoice.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Always True. The setter has no effect.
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
    ''' The AlnoLia prefix plus the file name has to match the manifest name of the embedded .rpt
    ''' for the report to be found. Renaming the .rpt means updating both resource properties.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "AlnoLia.CrystalReportPMS_IPD_Invoice.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
    ''' <summary>
    ''' Section accessors index ReportDefinition.Sections positionally, from 0 to 12. The indices
    ''' depend on the section order in the .rpt, so editing the sections in the report means
    ''' renumbering these getters. Otherwise they return the wrong section or fail when an index is
    ''' out of range. The attributes hide the accessors from the property grid and from
    ''' designer-generated code.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return (Me.ReportDefinition.Sections(0))
        End Get
    End Property
    ''' <summary>
    ''' Report headers 3 and 4 sit at indices 1 and 2, after Section1 at index 0. The numbers in the
    ''' names do not give positions.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return (Me.ReportDefinition.Sections(1))
        End Get
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportHeaderSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return (Me.ReportDefinition.Sections(2))
        End Get
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return (Me.ReportDefinition.Sections(3))
        End Get
    End Property
    ''' <summary>
    ''' This report has a single group: its header is at index 4 and its footer at index 6.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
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
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return (Me.ReportDefinition.Sections(6))
        End Get
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return (Me.ReportDefinition.Sections(7))
        End Get
    End Property
    ''' <summary>
    ''' Report footers appear in the order 4, 3, 2, 5 at indices 8 to 11, so the number in each name
    ''' does not match its position.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportFooterSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return (Me.ReportDefinition.Sections(8))
        End Get
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportFooterSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return (Me.ReportDefinition.Sections(9))
        End Get
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportFooterSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return (Me.ReportDefinition.Sections(10))
        End Get
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportFooterSection5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return (Me.ReportDefinition.Sections(11))
        End Get
    End Property
    ''' <summary>
    ''' Index 12 is the last section this class exposes.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return (Me.ReportDefinition.Sections(12))
        End Get
    End Property
    ''' <summary>
    ''' Parameter accessors index DataDefinition.ParameterFields by position: Pad is at 0 and
    ''' UserName at 1. Each returns the field object, not a value, and the order must match the
    ''' parameters defined in the .rpt.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Pad() As CrystalDecisions.Shared.IParameterField
        Get
            Return (Me.DataDefinition.ParameterFields(0))
        End Get
    End Property
    ''' <summary>
    ''' UserName is index 1 here but index 3 in CrystalReportPMSInvoiceSlipGovt, so callers that
    ''' fill parameters by position need separate code per report.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_UserName() As CrystalDecisions.Shared.IParameterField
        Get
            Return (Me.DataDefinition.ParameterFields(1))
        End Get
    End Property
End Class
''' <summary>
''' This cache wrapper has the same fixed settings as the other cached report components: it is
''' cacheable, does not share DB logon info, uses DEFAULT_TIMEOUT, and its setters ignore values.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMS_IPD_Invoice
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

    ''' <summary>
    ''' The timeout is read from CachedReportConstants.DEFAULT_TIMEOUT on every get. Assigned values
    ''' are discarded.
    ''' </summary>
    Public Overridable Overloads Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            ' do nothing
        End Set
    End Property

    ''' <summary>
    ''' Each call builds a new CrystalReportPMS_IPD_Invoice and passes it this component's Site.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As New CrystalReportPMS_IPD_Invoice
        rpt.Site = Site
        Return rpt
    End Function

    ''' <summary>
    ''' Returns Nothing for every request, so no request-specific key is produced.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function

End Class
