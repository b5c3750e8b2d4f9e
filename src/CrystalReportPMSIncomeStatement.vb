' Wraps an embedded Crystal Reports income-statement layout as a typed ReportClass. The base class
' loads the .rpt named by the resource properties, and the read-only accessors here hand back that
' layout's sections and parameter fields. Every accessor indexes ReportDefinition.Sections or
' DataDefinition.ParameterFields by a fixed ordinal, not by name, so the class stays correct only
' while the .rpt keeps the same section and parameter order. The parameters are mostly
' DateFrom/DateTo pairs for separate statement areas, with a user name and a company field mixed
' in, which shifts the ordinals as traced below.
Imports System.ComponentModel
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource

	
''' <summary>
''' ReportClass does the loading and rendering; this subclass adds no logic beyond fixing the
''' resource names and exposing positional accessors.
''' </summary>
Public Class CrystalReportPMSIncomeStatement
    Inherits ReportClass

    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' The setter discards its value, so ResourceName always yields this file name no matter what a
    ''' designer or caller assigns.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "CrystalReportPMSIncomeStatement.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Fixed at True; as with the resource names, assignments are silently ignored.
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
    ''' The AlnoLia prefix matches this file's namespace. Both parts must stay in step with where
    ''' the .rpt is embedded, or the layout is not found.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            ' Because the setter is empty, moving the embedded layout means editing this literal;
            ' assigning the property changes nothing.
            Return "AlnoLia.CrystalReportPMSIncomeStatement.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) with Hidden serialization keeps these section and parameter accessors out
    ''' of the property grid and out of designer-written code, so they are read only at runtime.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 0 is the first section in the layout's own order; adding, removing or
            ' reordering sections in the .rpt shifts what Section1 to Section5 return.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section5 reads index 4, the highest section ordinal used here.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_DateFrom() As CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter ordinal 0. The property name is never checked against the field, so a
            ' reordered .rpt would make this return a different parameter without any error from
            ' this code.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_DateTo() As CrystalDecisions.Shared.IParameterField
        Get
            ' Each From/To pair takes consecutive ordinals with From first, as 0 and 1 here.
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_UserName() As CrystalDecisions.Shared.IParameterField
        Get
            ' UserName at ordinal 2 sits between the first date pair and the per-area pairs, so
            ' the area pairs start at 3: area k, counting from 0, has its DateFrom at 3 + 2k and
            ' its DateTo one above.
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_AdmissionCharge_DateFrom() As CrystalDecisions.Shared.IParameterField
        Get
            ' AdmissionCharge is area 0 of that scheme: 3 + 2·0 = 3, with DateTo at 4.
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_AdmissionCharge_DateTo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_OPDCharge_DateFrom() As CrystalDecisions.Shared.IParameterField
        Get
            ' OPDCharge is area 1, so DateFrom is 3 + 2 = 5 and DateTo is 6.
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_OPDCharge_DateTo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(6)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_PatientAccommodationAndOtherCharges_DateFrom() As CrystalDecisions.Shared.IParameterField
        Get
            ' PatientAccommodationAndOtherCharges is area 2: 3 + 4 = 7, DateTo 8.
            Return Me.DataDefinition.ParameterFields(7)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_PatientAccommodationAndOtherCharges_DateTo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(8)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_PatientFundInCareOf_DateFrom() As CrystalDecisions.Shared.IParameterField
        Get
            ' PatientFundInCareOf is area 3: 3 + 6 = 9, DateTo 10.
            Return Me.DataDefinition.ParameterFields(9)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_PatientFundInCareOf_DateTo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(10)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_PatientFundInMiscellaneous_DateFrom() As CrystalDecisions.Shared.IParameterField
        Get
            ' PatientFundInMiscellaneous is area 4: 3 + 8 = 11.
            Return Me.DataDefinition.ParameterFields(11)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_PatientFundInMiscellaneous_DateTo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(12)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_PatientFundInPatient_DateFrom() As CrystalDecisions.Shared.IParameterField
        Get
            ' PatientFundInPatient is area 5: 3 + 10 = 13.
            Return Me.DataDefinition.ParameterFields(13)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_PatientFundInPatient_DateTo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(14)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_PatientManagementExpenses_DateFrom() As CrystalDecisions.Shared.IParameterField
        Get
            ' PatientManagementExpenses is area 6: 3 + 12 = 15.
            Return Me.DataDefinition.ParameterFields(15)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_PatientManagementExpenses_DateTo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(16)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_RFPaymentsCareOf_DateFrom() As CrystalDecisions.Shared.IParameterField
        Get
            ' RFPaymentsCareOf is area 7: 3 + 14 = 17, DateTo 18.
            Return Me.DataDefinition.ParameterFields(17)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_RFPaymentsCareOf_DateTo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(18)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_RFPaymentsCareOfAdmission_DateFrom() As CrystalDecisions.Shared.IParameterField
        Get
            ' Area 8 gives 3 + 16 = 19; this group alone has a third member after its pair.
            Return Me.DataDefinition.ParameterFields(19)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_RFPaymentsCareOfAdmission_DateTo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(20)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_RFPaymentsCareOfAdmission_Company() As CrystalDecisions.Shared.IParameterField
        Get
            ' Company takes ordinal 21, one past the pair, so every later area moves up by one:
            ' its DateFrom is 4 + 2k instead of 3 + 2k.
            Return Me.DataDefinition.ParameterFields(21)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_RFPaymentsDoctors_DateFrom() As CrystalDecisions.Shared.IParameterField
        Get
            ' RFPaymentsDoctors is area 9: 4 + 18 = 22, where the unshifted formula would give 21.
            Return Me.DataDefinition.ParameterFields(22)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_RFPaymentsDoctors_DateTo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(23)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_RegistrationPayments_DateFrom() As CrystalDecisions.Shared.IParameterField
        Get
            ' RegistrationPayments is area 10: 4 + 20 = 24.
            Return Me.DataDefinition.ParameterFields(24)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_RegistrationPayments_DateTo() As CrystalDecisions.Shared.IParameterField
        Get
            ' Ordinal 25 is the highest used, so every accessor resolves only if the layout
            ' defines at least 26 parameter fields in this order.
            Return Me.DataDefinition.ParameterFields(25)
        End Get
    End Property

End Class
