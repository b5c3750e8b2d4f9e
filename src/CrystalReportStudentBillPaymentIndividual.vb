Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Fixes this ReportClass to a single .rpt resource; every override is a constant getter, and its
''' setter discards assignments.
''' </summary>
Public Class CrystalReportStudentBillPaymentIndividual
    Inherits ReportClass

    ''' <summary>
    ''' File name only; FullResourceName must end with exactly this text, so edit both together.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "CrystalReportStudentBillPaymentIndividual.rpt"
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
    ''' Prefix plus ResourceName; a rename of the .rpt file touches both getters.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "AlnoLia.CrystalReportStudentBillPaymentIndividual.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
End Class
