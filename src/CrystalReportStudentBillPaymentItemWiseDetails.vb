'''<summary>
'''Strongly typed report class.
'''</summary>
Public Class CrystalReportStudentBillPaymentItemWiseDetails
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
    ''' <summary>
    ''' Only the base ReportClass constructor runs. The layout is located through ResourceName and
    ''' FullResourceName below rather than being built in code.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' ReportClass uses this name to find the embedded .rpt, so it must match the file built into
    ''' the assembly. The empty setter means the name cannot be changed at run time.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "CrystalReportStudentBillPaymentItemWiseDetails.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Always true. Assignments are discarded, so callers cannot switch this for an individual
    ''' instance.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return true
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Namespace-qualified form of ResourceName: AlnoLia plus the file name. If the namespace or
    ''' the .rpt file is renamed, this string and ResourceName must both change with it.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "AlnoLia.CrystalReportStudentBillPaymentItemWiseDetails.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Each section accessor returns a section by its position in ReportDefinition.Sections, not by
    ''' its name. These accessors therefore assume the .rpt holds at least seven sections in this
    ''' order. Browsable(false) keeps the property out of the property grid, and Hidden stops the
    ''' designer from writing it into generated code.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
    
    ''' <summary>
    ''' Index 1. Reordering or deleting a section in the .rpt shifts every later accessor onto a
    ''' different section, and no compile error would signal it.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
    
    ''' <summary>
    ''' The group header sits at index 2, between Section2 and Section3. The SectionN names skip
    ''' over it, so Section3 is at index 3, not 2.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    
    ''' <summary>
    ''' Index 3. The numbering of the plain sections resumes after the group header.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    
    ''' <summary>
    ''' Index 4. GroupHeaderSection1 at index 2 and this footer bracket Section3 at index 3.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
    
    ''' <summary>
    ''' Index 5. Because the group footer is counted, Section4 is two places past Section3.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property
    
    ''' <summary>
    ''' Index 6 is the highest section position read. A .rpt with fewer than seven sections leaves
    ''' this accessor without a section to return.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property
    
    ''' <summary>
    ''' Parameter accessors read DataDefinition.ParameterFields by position, starting with DateFrom
    ''' at index 0. Each returns the field object itself rather than a value. Their order must stay
    ''' in step with the parameter list inside the .rpt.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_DateFrom() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property
    
    ''' <summary>
    ''' Index 1, directly after DateFrom.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_DateTo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property
    
    ''' <summary>
    ''' Index 2, the last named parameter before the numbered Col series begins.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Institute() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property
    
    ''' <summary>
    ''' The Col parameters start at index 3, so through Col16 ColN maps to index N + 2. For example,
    ''' Col1 is at 3 and Col16 is at 18.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Col1() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Col2() As CrystalDecisions.Shared.IParameterField
        Get
            ' Col2 follows the N + 2 rule: 2 + 2 = 4.
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Col3() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Col4() As CrystalDecisions.Shared.IParameterField
        Get
            ' Col4 at 4 + 2 = 6. Inserting a parameter ahead of it in the .rpt would move it off
            ' by one.
            Return Me.DataDefinition.ParameterFields(6)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Col5() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(7)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Col6() As CrystalDecisions.Shared.IParameterField
        Get
            ' Col6 at 6 + 2 = 8. The numeral in the name and the index are always two apart in
            ' this run.
            Return Me.DataDefinition.ParameterFields(8)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Col7() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(9)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Col8() As CrystalDecisions.Shared.IParameterField
        Get
            ' Col8 resolves to index 10 under the same offset.
            Return Me.DataDefinition.ParameterFields(10)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Col9() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(11)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Col10() As CrystalDecisions.Shared.IParameterField
        Get
            ' Col10 at 12. The offset of two still holds here.
            Return Me.DataDefinition.ParameterFields(12)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Col11() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(13)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Col12() As CrystalDecisions.Shared.IParameterField
        Get
            ' Col12 at 14, continuing the N + 2 pattern.
            Return Me.DataDefinition.ParameterFields(14)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Col13() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(15)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Col14() As CrystalDecisions.Shared.IParameterField
        Get
            ' Col14 at 16.
            Return Me.DataDefinition.ParameterFields(16)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Col15() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(17)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Col16() As CrystalDecisions.Shared.IParameterField
        Get
            ' Col16 at 18 is the last accessor that follows the N + 2 rule.
            Return Me.DataDefinition.ParameterFields(18)
        End Get
    End Property
    
    ''' <summary>
    ''' Col18 comes straight after Col16 at index 19, so from here the rule becomes N + 1, for
    ''' example Col18 at 19 and Col25 at 26. Col17 is not in this run; it is declared further down.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Col18() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(19)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Col19() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(20)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Col20() As CrystalDecisions.Shared.IParameterField
        Get
            ' Col20 at 20 + 1 = 21.
            Return Me.DataDefinition.ParameterFields(21)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Col21() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(22)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Col22() As CrystalDecisions.Shared.IParameterField
        Get
            ' Col22 at 23 under the N + 1 rule.
            Return Me.DataDefinition.ParameterFields(23)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Col23() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(24)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Col24() As CrystalDecisions.Shared.IParameterField
        Get
            ' Col24 at 25.
            Return Me.DataDefinition.ParameterFields(25)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Col25() As CrystalDecisions.Shared.IParameterField
        Get
            ' Col25 at 26 is the last accessor in the N + 1 run.
            Return Me.DataDefinition.ParameterFields(26)
        End Get
    End Property
    
    ''' <summary>
    ''' Col17 reads index 27, after Col25 at 26. The position follows the parameter order inside the
    ''' .rpt, not the number in the name. Changing this index to match the name would point the
    ''' accessor at a different field.
    ''' </summary>
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Col17() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(27)
        End Get
    End Property
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Details() As CrystalDecisions.Shared.IParameterField
        Get
            ' Details is the last parameter, at index 28. That makes 29 parameter fields (indexes
            ' 0 through 28) the report must define for every accessor here to resolve.
            Return Me.DataDefinition.ParameterFields(28)
        End Get
    End Property
End Class

'''<summary>
'''Represents the cached version of CrystalReportStudentBillPaymentItemWiseDetails.
'''</summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedCrystalReportStudentBillPaymentItemWiseDetails
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Reported as cacheable in every case. The setter leaves the value untouched.
            Return true
        End Get
        Set
            'do nothing
        End Set
    End Property
    
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' Fixed at false, so database logon details are not shared from this cached report.
            ' Writes are ignored.
            Return false
        End Get
        Set
            'do nothing
        End Set
    End Property
    
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Defers to the library's default timeout constant. Setting the property changes
            ' nothing.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            'do nothing
        End Set
    End Property
    
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' Builds a new instance of the strongly typed report above on each call. Its constructor
        ' only runs the base ReportClass constructor, so the report's content is located through
        ' its resource names.
        Dim report As CrystalReportStudentBillPaymentItemWiseDetails = New CrystalReportStudentBillPaymentItemWiseDetails
        ' The Site is copied so the created report sits in the same container as this component.
        report.Site = Me.Site
        Return report
    End Function
    
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The request is not consulted, so the key is Nothing for every request.
        Dim key As String = Nothing
        Return key
    End Function
End Class
