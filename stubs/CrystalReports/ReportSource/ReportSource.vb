' Stands in for the Crystal Reports runtime assembly CrystalDecisions.ReportSource (a report renderer
' that can't be had here). Only the members the typed reports of 020 (Rpt*.designer.vb) name.

Namespace ReportSource

    ''' <summary>
    ''' A report that a cache can build and keep.
    ''' </summary>
    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(request As [Shared].RequestContext) As String
    End Interface

    Public NotInheritable Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromMinutes(10)
    End Class

End Namespace
