''' <summary>
''' Supplies a cacheable report source that a Crystal Reports report cache can ask for fresh
''' PER24A_Report instances. CreateReport builds a new report on each call and gives it this
''' component's Site, so the report sees the same container services as the component that produced
''' it. The cache settings come from fixed getters: caching on, database logon info not shared, the
''' library's default timeout, and a Nothing key. Each setter discards its value, so assignments
''' change nothing read back unless a subclass overrides the property.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedPER24A_Report
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport


#Region " ICachedReportImplementation "

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument _
          Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

        Dim rpt As New PER24A_Report()
        rpt.Site = Me.Site
        Return rpt

    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The default is to let the Report Source Base class handle
        ' the customization of the Report Request key.
        ' If you have a special need to customize the report caching
        ' mechanism, code it here.
        Dim key As String = Nothing
        Return key
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)
        End Set
    End Property

#End Region

End Class
