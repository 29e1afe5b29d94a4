' Stand-in for CrystalDecisions.ReportSource and CrystalDecisions.Shared (Crystal Reports): the
' cached-report contract that the CachedRpt* components implement.
Namespace CrystalDecisions.ReportSource

    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public NotInheritable Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(6)
    End Class

End Namespace

Namespace CrystalDecisions.Shared

    ''' <summary>
    ''' This stub is an empty class, unlike the public CrystalDecisions.Shared.ExportOptions, which
    ''' carries the export format and destination settings; here it only serves as a type to anchor
    ''' the toolbox bitmap.
    ''' </summary>
    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class

End Namespace
