''' <summary>
''' Supplies five report-caching components, each paired with one strongly typed Crystal Reports
''' document class, so that the Crystal Reports caching framework can build and cache those reports.
''' Every class follows one pattern: CreateReport makes a fresh document and hands it the
''' component's Site, while the cache settings come from getters that return fixed values and
''' setters that discard any assignment. None of them builds a custom cache key, and none shares
''' database logon information between cached instances.
''' </summary>
<System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReport_AirlineEBTCollection
    Inherits System.ComponentModel.Component 
	Implements CrystalDecisions.ReportSource.ICachedReport
	
    ''' <summary>
    ''' Builds a new CrystalReport_AirlineEBTCollection on every call instead of reusing one, so
    ''' each call returns a distinct document.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
		Dim report As CrystalReport_AirlineEBTCollection = New CrystalReport_AirlineEBTCollection
		' Copying Site links the new document to the same container site as this component; when
		' the component is not sited, Site is Nothing and the report gets Nothing too.
		report.Site = Site
        Return report
    End Function
	
	''' <summary>
	''' The request argument is never read; returning Nothing offers no custom key, so nothing
	''' computed here splits this report into separate cache entries.
	''' </summary>
	Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
		return Nothing
    End Function
	
	
	''' <summary>
	''' Fixed at True: the empty setter accepts an assignment such as IsCacheable = False, but the
	''' next read still yields True.
	''' </summary>
	Public Overridable Property IsCacheable As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
		Get
			Return True
		End Get
		Set
		End Set
	End Property
	
	''' <summary>
	''' Always reads False, so database logon details are not shared between cached instances of
	''' this report; values assigned through the setter are dropped.
	''' </summary>
	Public Overridable Property ShareDBLogonInfo As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
		Get
			Return False
		End Get
		Set
		End Set
    End Property
	
	
	''' <summary>
	''' The timeout is the library constant DEFAULT_TIMEOUT rather than a per-report value, and
	''' because setting the property stores nothing, only editing the getter changes it.
	''' </summary>
	Public Overridable Property CacheTimeOut As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
		Get
			Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
		End Get
		Set
		End Set
    End Property
	
	
End Class


''' <summary>
''' The toolbox bitmap attribute takes the "report.bmp" resource from the assembly that defines
''' CrystalDecisions.Shared.ExportOptions, giving the component its designer icon.
''' </summary>
<System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReport_Airline_CollectionBankDeposit_Details
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    ''' <summary>
    ''' The declared return type is the base ReportDocument, so callers receive the bank deposit
    ''' details report without seeing its concrete type.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim report As CrystalReport_Airline_CollectionBankDeposit_Details = New CrystalReport_Airline_CollectionBankDeposit_Details
        report.Site = Site
        Return report
    End Function

    ''' <summary>
    ''' As in the other classes, no request-specific key is produced.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Return Nothing
    End Function


    Public Overridable Property IsCacheable As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
        End Set
    End Property

    ''' <summary>
    ''' Reads False whatever was last assigned.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
        End Set
    End Property


    Public Overridable Property CacheTimeOut As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property


End Class

<System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReport_Airline_CollectionFundTransfer
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    ''' <summary>
    ''' Each call yields a new CrystalReport_Airline_CollectionFundTransfer, and the component's
    ''' Site is copied before the document is returned.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim report As CrystalReport_Airline_CollectionFundTransfer = New CrystalReport_Airline_CollectionFundTransfer
        report.Site = Site
        Return report
    End Function

    ''' <summary>
    ''' The RequestContext is ignored, so every request for this report gets the same answer of
    ''' Nothing.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Return Nothing
    End Function


    Public Overridable Property IsCacheable As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
        End Set
    End Property


    ''' <summary>
    ''' Reads the shared default timeout on every access; nothing assigned through the setter is
    ''' kept.
    ''' </summary>
    Public Overridable Property CacheTimeOut As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property


End Class

<System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReport_Airline_Collection_Deposit
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    ''' <summary>
    ''' Creates CrystalReport_Airline_Collection_Deposit, a different document class from the bank
    ''' deposit details report in the second class.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim report As CrystalReport_Airline_Collection_Deposit = New CrystalReport_Airline_Collection_Deposit
        report.Site = Site
        Return report
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Return Nothing
    End Function


    Public Overridable Property IsCacheable As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
        End Set
    End Property

    ''' <summary>
    ''' Logon information stays unshared for this report as well; the setter has no effect.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
        End Set
    End Property


    Public Overridable Property CacheTimeOut As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property


End Class

<System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportInventoryPriceLedger
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    ''' <summary>
    ''' Creates a fresh CrystalReportInventoryPriceLedger. This is the only report in the file whose
    ''' class name has no Airline prefix, but its caching settings are the same as the others.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim report As CrystalReportInventoryPriceLedger = New CrystalReportInventoryPriceLedger
        report.Site = Site
        Return report
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Return Nothing
    End Function


    Public Overridable Property IsCacheable As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
        End Set
    End Property


    ''' <summary>
    ''' Uses the same fixed DEFAULT_TIMEOUT as the other four classes, so all five reports expire on
    ''' one shared schedule.
    ''' </summary>
    Public Overridable Property CacheTimeOut As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property


End Class
