' Stand-in for the Crystal Reports cached-report contract (CrystalDecisions.ReportSource), which can't be had here.

Namespace CrystalDecisions.ReportSource

    ''' <summary>A component that creates a report on demand (the CachedPERxx_Report classes implement it).</summary>
    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public NotInheritable Class CachedReportConstants
        Private Sub New()
        End Sub

        ''' <summary>How long a cached report is kept when nothing else is given. The value is this stand-in's own
        ''' choice: nothing caches reports here, so nothing reads it.</summary>
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromMinutes(20)
    End Class

End Namespace
