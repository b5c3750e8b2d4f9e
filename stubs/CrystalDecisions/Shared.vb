' Stand-in for SAP Crystal Reports (CrystalDecisions.Shared and CrystalDecisions.ReportSource):
' the option, parameter and cache types the program's reports and their Cached* wrappers use.
Namespace Global.CrystalDecisions.Shared

    Public Interface IParameterField
        ReadOnly Property Name As String
    End Interface

    Public Enum ExportDestinationType
        NoDestination = 0
        DiskFile = 1
    End Enum

    ''' <summary>
    ''' Only these two formats exist here, whereas Crystal's enum also names Word, Excel, rich text
    ''' and other formats.
    ''' </summary>
    Public Enum ExportFormatType
        NoFormat = 0
        PortableDocFormat = 5
    End Enum

    Public Enum PaperSize
        DefaultPaperSize = 0
        PaperA4 = 9
    End Enum

    Public Enum PaperOrientation
        DefaultPaperOrientation = 0
        Portrait = 1
        Landscape = 2
    End Enum

    Public Class ExportOptions
        Public Property ExportDestinationType As ExportDestinationType
        Public Property ExportFormatType As ExportFormatType
        Public Property DestinationOptions As Object
        Public Property FormatOptions As Object
    End Class

    Public Class DiskFileDestinationOptions
        Public Property DiskFileName As String = ""
    End Class

    Public Class PdfRtfWordFormatOptions
    End Class

    Public Structure PageMargins
        Public leftMargin As Integer
        Public topMargin As Integer
        Public rightMargin As Integer
        Public bottomMargin As Integer
    End Structure

    Public Class PrintOptions
        Public Property PaperSize As PaperSize
        Public Property PaperOrientation As PaperOrientation
        Public Property PrinterName As String = ""
        Public Property PageMargins As PageMargins

        Public Sub ApplyPageMargins(ByVal margins As PageMargins)
            PageMargins = margins
        End Sub
    End Class

    Public Class ParameterDiscreteValue
        Public Property Value As Object
    End Class

    Public Class ParameterValues
        Inherits List(Of ParameterDiscreteValue)
    End Class

    Public Class RequestContext
    End Class
End Namespace

Namespace Global.CrystalDecisions.ReportSource

    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public NotInheritable Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(6)
    End Class
End Namespace
