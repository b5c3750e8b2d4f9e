' Binds the blood donor ID card layout, embedded as an .rpt resource, to a typed ReportClass and
' pairs it with a cache component that creates it. The report class exposes five sections and nine
' parameter fields by fixed index, so the card's donor details, validity, company and user name
' are filled by setting the Parameter_ properties before the card is rendered. The cache component
' returns a fresh report per CreateReport call, and its settings are constants whose setters do
' nothing.
Imports System
Imports System.ComponentModel
Imports System.Drawing

Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Public Class CrystalReportPMSBloodDonorIDCard
Inherits ReportClass

    ''' <summary>
    ''' Empty constructor; the card layout comes from the resource named in the overrides below.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Short resource name of the card layout, fixed because the setter ignores assignments.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "CrystalReportPMSBloodDonorIDCard.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Namespace-qualified name that has to match the embedded .rpt for the card layout to load;
    ''' like the other overrides, it cannot be changed at run time.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "AlnoLia.CrystalReportPMSBloodDonorIDCard.rpt"
        End Get
        Set(ByVal value As String)
            '  Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Sections 1 to 5 map to indexes 0 to 4 in the order they appear in the .rpt, so moving a
    ''' section in the designer changes which section each property returns. The attributes hide
    ''' these accessors from the property grid and from designer serialization.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property


    ''' <summary>
    ''' Parameter accessors depend on the field order in the .rpt: BloodGroup 0, Address 1, Phone 2,
    ''' Image 3, Sex 4, DOB 5, CardValidity 6, Company 7, UserName 8. Inserting a parameter in the
    ''' middle shifts every later property onto the wrong field.
    ''' </summary>
    <Browsable(False)> _
   <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_BloodGroup() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <Browsable(False)> _
   <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_Address() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <Browsable(False)> _
   <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_Phone() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property

    ''' <summary>
    ''' Like the others, this returns only the parameter field at index 3; what value it accepts is
    ''' set by the field's definition in the .rpt.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_Image() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Sex() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_DOB() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property

    <Browsable(False)> _
  <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_CardValidity() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(6)
        End Get
    End Property

    <Browsable(False)> _
  <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Company() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(7)
        End Get
    End Property

    ''' <summary>
    ''' Index 8 is the highest parameter this class exposes.
    ''' </summary>
    <Browsable(False)> _
<DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_UserName() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(8)
        End Get
    End Property
End Class


''' <summary>
''' Cache wrapper for the donor ID card report, using the same fixed-settings pattern as the other
''' cached components in this project.
''' </summary>
<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMSBloodDonorIDCard
Inherits Component
Implements ICachedReport
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Each call builds a separate card report and passes along this component's Site.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As New CrystalReportPMSBloodDonorIDCard
        report.Site = Me.Site
        Return report
    End Function

    ''' <summary>
    ''' Supplies no custom key; Nothing leaves keying of the request to the caching framework.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Always False; the empty setter means this cannot be switched on.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Returns the library's default timeout no matter what value is assigned.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
        End Set
    End Property
End Class
